Imports System.Data.Common
Imports System.Data.SqlClient
Imports Bukimedia.PrestaSharp.Entities
Imports ClosedXML.Excel
Imports Microsoft.VisualBasic.CompilerServices
Imports Microsoft.VisualBasic.Devices
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.PowerPacks
Imports Microsoft.Win32
Imports Saraff.Twain
Imports System.Net.WebRequestMethods
Imports System.Data.DataTable
Imports System.Drawing.Printing


Partial Public Class Form_Documenti
    Inherits Form

#Region "Eventi Griglia Dettagli"

    ''' <summary>
    ''' SUB CHE INTERCETTA LA PERDITA DEL FOCUS IN UNA CELLA DELLA GRIGLIA E MANDA IN CALCOLO LE RIGHE IN DETTAGLIO
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgDettagli_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgDettagli.CellEndEdit

        Try

            ' The edited cell is taken from CurrentCell rather than from the event arguments, so
            ' the column and row used below are those of the cell that holds focus when editing
            ' ends.
            Dim cur As DataGridViewCell = dgDettagli.CurrentCell ' Selezioniamo la cella modificata
            Dim intNCol As Integer = cur.ColumnIndex ' determiniamo la colonna
            Dim intNRow As Integer = cur.RowIndex ' determiniamo la riga

            'righe trovate mancanti 09-02-2017
            Dim intIDCodIva As Integer = CInt(dgDettagli.Item(nCol_IDCodIva, intNRow).Value())
            ' The VAT code is read and written back as an integer on every edit, whatever column
            ' changed. Its label is then rebuilt: code 0 shows the "Selezionare Aliquota" prompt,
            ' and any other code shows its description from SQL_RicavaDescrIva followed by "
            ' (Apri...)".
            dgDettagli.Item(nCol_IDCodIva, intNRow).Value() = intIDCodIva

            If intIDCodIva = 0 Then
                dgDettagli.Item(nCol_AliquotaIVA, intNRow).Value() = "Selezionare Aliquota"
            Else
                dgDettagli.Item(nCol_AliquotaIVA, intNRow).Value() = SQL_RicavaDescrIva(intIDCodIva).ToString + "  (Apri...)"
            End If


            ' Warehouse, price list and account type are read on every edit. Price list and
            ' account type are written back as integers so those cells keep numeric values. The
            ' warehouse ID is used only by the lot expiry prompt further down.
            Dim intIDMagazzino As Integer = CInt(dgDettagli.Item("colIDMagazzino", intNRow).Value())
            Dim intIDListino As Integer = CInt(dgDettagli.Item(nCol_Listino, intNRow).Value)
            dgDettagli.Item(nCol_Listino, intNRow).Value() = intIDListino

            Dim intIDTipoConto As Integer = CInt(dgDettagli.Item(nCol_IDTipoConto, intNRow).Value)
            dgDettagli.Item(nCol_IDTipoConto, intNRow).Value() = intIDTipoConto

            ' Only one branch of this chain runs, chosen by the edited column. Each branch turns
            ' an empty cell, a lone "," or a lone "-" into 0, stores the cleaned value back in the
            ' cell, and then recalculates.
            If intNCol = nCol_Quantità Then ' se si modifica la cella Qtà

                Dim ValUnitIvato As Decimal
                If Len2(cur.Value) = 0 Then
                    ValUnitIvato = 0
                Else
                    If cur.Value.ToString() = "," Or cur.Value.ToString() = "-" Then
                        ValUnitIvato = 0
                    Else
                        ' The new quantity is read into ValUnitIvato through implicit conversion.
                        ' Text that cannot be converted throws and ends the handler in the Catch.
                        ValUnitIvato = dgDettagli.Item(nCol_Quantità, intNRow).Value()
                    End If
                End If

                ' Parcels are derived from the quantity only when the quantity is positive and the
                ' article has GestQtaPerConfezione set. For example, a quantity of 12 with
                ' QtàPerConfezione 6 gives 12 / 6 = 2 parcels. A pack quantity of 0 leaves the
                ' parcels cell untouched, which avoids dividing by zero.
                If ValUnitIvato > 0 Then
                    Dim intIDArt As Integer = CInt(dgDettagli.Item(nCol_IDarticolo, intNRow).Value)
                    Dim bolGestioneColliXQtaConfezione As Boolean = _
            cl.sqlScalar_bit("SELECT GestQtaPerConfezione FROM ARTICOLI WHERE IDArticolo = " & intIDArt & "")

                    If bolGestioneColliXQtaConfezione = True Then
                        Dim sngQtaPerConfezione As Single = Convert.ToSingle(cl._sqlScalar_dec("SELECT QtàPerConfezione FROM ARTICOLI WHERE IDArticolo = " & intIDArt & ""))
                        If sngQtaPerConfezione > 0 Then
                            Dim sngNumColli As Single = Convert.ToSingle(ValUnitIvato) / sngQtaPerConfezione
                            dgDettagli.Item(ncol_NumColli, intNRow).Value = Convert.ToString(sngNumColli)
                        End If
                        CalcNumColli()
                        VerificaInserimentoCorrettoNColliDaQtaInseritaPerRiga(intNRow)
                    End If

                End If

                ' The cleaned quantity is written back before CalcoliInDettagli so that the row
                ' totals are computed from a numeric value, not from the typed text.
                dgDettagli.Item(nCol_Quantità, intNRow).Value = ValUnitIvato

                CalcoliInDettagli(intNRow)


            ElseIf intNCol = ncol_NumColli Then

                Dim ValUniColli As Single
                If Len2(cur.Value) = 0 Then
                    ValUniColli = 0
                Else
                    ' A typed dot is turned into a comma before conversion, so "1.5" is read as
                    ' one and a half under a comma-decimal culture. Only a lone "," maps to 0 in
                    ' this branch; "-" is not special-cased.
                    cur.Value = cur.Value.ToString.Replace(".", ",")
                    If cur.Value = "," Then
                        ValUniColli = 0
                    Else
                        ValUniColli = dgDettagli.Item(ncol_NumColli, intNRow).Value()
                    End If
                End If

                CalcNumColli()

                Dim intIDArt As Integer = CInt(dgDettagli.Item(nCol_IDarticolo, intNRow).Value)
                Dim bolGestioneColliXQtaConfezione As Boolean = _
        cl.sqlScalar_bit("SELECT GestQtaPerConfezione FROM ARTICOLI WHERE IDArticolo = " & intIDArt & "")

                ' This is the reverse of the quantity branch: for example, 3 parcels ×
                ' QtàPerConfezione 6 writes a quantity of 18. The row is recalculated only for
                ' articles that manage parcels by pack quantity. For other articles a parcels edit
                ' leaves the row amounts as they were.
                If bolGestioneColliXQtaConfezione = True Then
                    Dim sngQtaPerConfezione As Single = Convert.ToSingle(cl._sqlScalar_dec("SELECT QtàPerConfezione FROM ARTICOLI WHERE IDArticolo = " & intIDArt & ""))
                    If sngQtaPerConfezione > 0 Then
                        Dim sngQta As Single = ValUniColli * sngQtaPerConfezione
                        dgDettagli.Item(nCol_Quantità, intNRow).Value = Convert.ToString(sngQta)
                    End If
                    CalcoliInDettagli(intNRow)
                End If


            ElseIf intNCol = nCol_PrzIvaEscl Then
                Dim val_PrzIvaEscl As Decimal
                If Len2(cur.Value) = 0 Then
                    val_PrzIvaEscl = 0
                Else
                    If cur.Value.ToString() = "," Or cur.Value.ToString() = "-" Then
                        val_PrzIvaEscl = 0
                    Else
                        val_PrzIvaEscl = dgDettagli.Item(nCol_PrzIvaEscl, intNRow).Value()
                    End If

                End If

                ' The net price goes first into the 4-decimal column, which is the source for the
                ' VAT-inclusive price computed by CalcoloIVA from the row's VAT code. The display
                ' column is then rewritten with the cleaned value.
                dgDettagli.Item(nCol_PrzUnit4dec, intNRow).Value = val_PrzIvaEscl


                Dim decPrzNettoUnit As Decimal
                decPrzNettoUnit = dgDettagli.Item(nCol_PrzUnit4dec, intNRow).Value()
                dgDettagli.Item(ncol_PrzIvaIncl, intNRow).Value = CalcoloIVA(decPrzNettoUnit, intIDCodIva)
                dgDettagli.Item(nCol_PrzIvaEscl, intNRow).Value = val_PrzIvaEscl

                CalcoliInDettagli(intNRow)

                ' For every document type except 4, when the minimum-markup option is ticked, the
                ' net price cell turns red if VerificaPercentualeRicaricoMinimoInCella returns
                ' True for the row, and white otherwise.
                If intTipoDocumento <> eTipoDoc.OrdineAlFornitore Then
                    If _VisStatoCheckBox("opzPercRicaricoMinimo", "") = True Then
                        Dim bolCriterioPercMinimoSupSuPrzCCAcq As Boolean = VerificaPercentualeRicaricoMinimoInCella(intNRow)
                        If bolCriterioPercMinimoSupSuPrzCCAcq = True Then
                            dgDettagli.Rows(intNRow).Cells("PrzIvaEscl").Style.BackColor = Color.Red
                        Else
                            dgDettagli.Rows(intNRow).Cells("PrzIvaEscl").Style.BackColor = Color.White
                        End If
                    End If
                End If

            ElseIf intNCol = ncol_PrzIvaIncl Then

                Dim val_PrzIvaIncl As Decimal
                If Len2(cur.Value) = 0 Then

                    val_PrzIvaIncl = 0

                Else
                    If cur.Value.ToString() = "," Or cur.Value.ToString() = "-" Then
                        val_PrzIvaIncl = 0
                    Else
                        val_PrzIvaIncl = dgDettagli.Item(ncol_PrzIvaIncl, intNRow).Value()
                    End If
                End If

                ' The VAT-inclusive price is the input here. scorporoIVA removes the VAT to give
                ' the net price. The full-precision result is kept in the 4-decimal column, while
                ' the visible net column is formatted to SQL_intNumDecPrz decimals. The gross
                ' value typed by the user is written back last.
                Dim decPrzIvaEscl As Decimal = scorporoIVA(val_PrzIvaIncl, intIDCodIva)
                dgDettagli.Item(nCol_PrzUnit4dec, intNRow).Value = decPrzIvaEscl
                dgDettagli.Item(nCol_PrzIvaEscl, intNRow).Value = FormatNumber(decPrzIvaEscl, SQL_intNumDecPrz, , , )
                dgDettagli.Item(ncol_PrzIvaIncl, intNRow).Value = val_PrzIvaIncl

                CalcoliInDettagli(intNRow)


                ' This is the same minimum-markup check as the net price branch, but it colours
                ' the VAT-inclusive price cell instead.
                If intTipoDocumento <> eTipoDoc.OrdineAlFornitore Then
                    If _VisStatoCheckBox("opzPercRicaricoMinimo", "") = True Then
                        Dim bolCriterioPercMinimoSupSuPrzCCAcq As Boolean = VerificaPercentualeRicaricoMinimoInCella(intNRow)
                        If bolCriterioPercMinimoSupSuPrzCCAcq = True Then
                            dgDettagli.Rows(intNRow).Cells("PrzIvaIncl").Style.BackColor = Color.Red
                        Else
                            dgDettagli.Rows(intNRow).Cells("PrzIvaIncl").Style.BackColor = Color.White
                        End If
                    End If
                End If

            ElseIf intNCol = ncol_ProvvigioneFissa Then
                Dim val_PrvFs As Decimal
                If Len2(cur.Value) = 0 Then
                    val_PrvFs = 0
                Else
                    If cur.Value.ToString() = "," Or cur.Value.ToString() = "-" Then
                        val_PrvFs = 0
                    Else
                        val_PrvFs = dgDettagli.Item(ncol_ProvvigioneFissa, intNRow).Value()
                    End If
                End If

                ' Commission edits call CalcolaProvvigioni with no row argument instead of the row
                ' recalculation. The edited cell is then selected again so that focus stays on it.
                dgDettagli.Item(ncol_ProvvigioneFissa, intNRow).Value = val_PrvFs
                CalcolaProvvigioni()
                dgDettagli.Item("col_ProvvigioneFissa", intNRow).Selected = True

            ElseIf intNCol = nCol_Provv Then
                Dim val_Prv As Decimal
                If Len2(cur.Value) = 0 Then
                    val_Prv = 0
                Else
                    If cur.Value.ToString() = "," Or cur.Value.ToString() = "-" Then
                        val_Prv = 0
                    Else
                        val_Prv = dgDettagli.Item(nCol_Provv, intNRow).Value()
                    End If
                End If

                ' Percentage commission follows the same path as the fixed commission: clean the
                ' value, recalculate commissions, then reselect the edited cell.
                dgDettagli.Item(nCol_Provv, intNRow).Value = val_Prv
                CalcolaProvvigioni()
                dgDettagli.Item("Provv", intNRow).Selected = True

            ElseIf intNCol = nCol_Sconto1 Then
                Dim val_Sco1 As Decimal
                If Len2(cur.Value) = 0 Then
                    val_Sco1 = 0
                Else
                    If cur.Value.ToString() = "," Or cur.Value.ToString() = "-" Then
                        val_Sco1 = 0
                    Else
                        val_Sco1 = dgDettagli.Item(nCol_Sconto1, intNRow).Value()
                    End If
                End If
                ' Each of the five discount columns gets the same handling: clean the value, store
                ' it, then recalculate this row through CalcoliInDettagli.
                dgDettagli.Item(nCol_Sconto1, intNRow).Value = val_Sco1
                CalcoliInDettagli(intNRow)
            ElseIf intNCol = nCol_Sconto2 Then
                Dim val_Sco2 As Decimal

                If Len2(cur.Value) = 0 Then
                    val_Sco2 = 0
                Else
                    If cur.Value.ToString() = "," Or cur.Value.ToString() = "-" Then
                        val_Sco2 = 0
                    Else
                        val_Sco2 = dgDettagli.Item(nCol_Sconto2, intNRow).Value()
                    End If
                End If

                ' Second discount: cleaned and stored, then the row is recalculated.
                dgDettagli.Item(nCol_Sconto2, intNRow).Value = val_Sco2
                CalcoliInDettagli(intNRow)

            ElseIf intNCol = nCol_Sconto3 Then
                Dim val_Sco3 As Decimal

                If Len2(cur.Value) = 0 Then
                    val_Sco3 = 0
                Else
                    If cur.Value.ToString() = "," Or cur.Value.ToString() = "-" Then
                        val_Sco3 = 0
                    Else
                        val_Sco3 = dgDettagli.Item(nCol_Sconto3, intNRow).Value()
                    End If
                End If

                ' Third discount: cleaned and stored, then the row is recalculated.
                dgDettagli.Item(nCol_Sconto3, intNRow).Value = val_Sco3
                CalcoliInDettagli(intNRow)

            ElseIf intNCol = nCol_Sconto4 Then
                Dim val_Sco4 As Decimal

                If Len2(cur.Value) = 0 Then
                    val_Sco4 = 0
                Else
                    If cur.Value.ToString() = "," Or cur.Value.ToString() = "-" Then
                        val_Sco4 = 0
                    Else
                        val_Sco4 = dgDettagli.Item(nCol_Sconto4, intNRow).Value()
                    End If
                End If

                ' Fourth discount: cleaned and stored, then the row is recalculated.
                dgDettagli.Item(nCol_Sconto4, intNRow).Value = val_Sco4
                CalcoliInDettagli(intNRow)

            ElseIf intNCol = nCol_Sconto5 Then
                Dim val_Sco5 As Decimal

                If Len2(cur.Value) = 0 Then
                    val_Sco5 = 0
                Else
                    If cur.Value.ToString() = "," Or cur.Value.ToString() = "-" Then
                        val_Sco5 = 0
                    Else
                        val_Sco5 = dgDettagli.Item(nCol_Sconto5, intNRow).Value()
                    End If
                End If

                ' Fifth discount: cleaned and stored, then the row is recalculated.
                dgDettagli.Item(nCol_Sconto5, intNRow).Value = val_Sco5
                CalcoliInDettagli(intNRow)

            End If

            ' This check sits outside the column chain above. When the lot expiry column was
            ' edited and verificaInsDataScadenzaLottoSuRiga reports no date on the row,
            ' visInsDataScadLotto is opened. It receives the article, typology, document type,
            ' warehouse, lot serial, row and document needed to enter the date.
            If intNCol = ncol_DataScadLotto Then
                Dim bolDataScadenzaPresente As Boolean = verificaInsDataScadenzaLottoSuRiga(intNRow)
                If bolDataScadenzaPresente = False Then
                    Dim intIDArt As Integer = CInt(dgDettagli.Item(nCol_IDarticolo, intNRow).Value)
                    Dim strSerLotto As String = dgDettagli.Item(ncol_SerialeLotto, intNRow).Value
                    Dim IDTipolArticolo As Integer = dgDettagli.Item(ncol_IDTipologiaArt, intNRow).Value()
                    visInsDataScadLotto(Me, intIDArt, IDTipolArticolo, intTipoDocumento, intIDMagazzino, strSerLotto, intNRow, "DataScadenza", intIDDocumento)
                End If
            End If

            ' The selection total is refreshed only when the checkbox column is visible and the
            ' edited row is itself ticked. It then sums VAT-inclusive amounts and quantities over
            ' all ticked rows. For example, ticked rows of 10.00 and 5.50 give 15.50.
            If dgDettagli.Columns("Col_SelezionaInDg").Visible = True Then
                If dgDettagli.Item("Col_SelezionaInDg", intNRow).Value = True Then

                    Dim ii As Integer = 0
                    Dim decTotSelez As Decimal = 0
                    Dim decQtaTotSelez As Decimal = 0

                    Dim decTotal As Decimal
                    Dim decTotQta As Decimal

                    Do While ii <> dgDettagli.RowCount
                        decTotal = dgDettagli.Item("ImportoIvato", ii).Value
                        decTotQta = dgDettagli.Item("Quantità", ii).Value
                        If dgDettagli.Item("Col_SelezionaInDg", ii).Value = True Then
                            decTotSelez = decTotSelez + decTotal
                            decQtaTotSelez = decQtaTotSelez + decTotQta
                        End If
                        ii += 1
                    Loop
                    ' The amount uses the document-total decimals and currency format from
                    ' RicavaFormattazioneNumeri, while the quantity total is formatted with an
                    ' empty format string.
                    TotArticoliSelect.Text = "Tot.Articoli Selezionati: " & Format(decTotSelez, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta())) & " - Tot. Qtà: " & Format(decQtaTotSelez, "")

                End If
            End If

        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' FUNZIONE CHE SE NECESSARIO CHIEDE CONFERMA DEL SALVATAGGIO DI UN DOCUMENTO CON PREZZI IVATI
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SalvaDocConPrezziIvati() As Boolean

        ' This starts as False, but every path through the branches below assigns it before it is
        ' returned.
        Dim bolSalvaDocConPrezziIvati As Boolean

        ' The function returns True unless all of these hold: the document is type 2 or 12,
        ' VAT-inclusive price entry is on, and the "don't show again" box for this form is
        ' unticked. In that case the result is whatever _SalvaDocConPrzIvati holds after the
        ' confirmation dialog closes.
        If intTipoDocumento = eTipoDoc.Fatture Or intTipoDocumento = eTipoDoc.notediAccredito Then 'SE DOCUMENTO DI TIPO FATTURA O FATTURA PROFORMA
            If opzInsPrzIvato.Checked = True Then ' se l'opzione di inserimento prezzi ivati è attiva
                If _VisStatoCheckBox("chkNonVisMsgDocPrzIvati", Me.Name) = False Then ' se il messaggio non è stato disattivato allora lo mostro

                    ' The dialog is modal and owned by this form, so _SalvaDocConPrzIvati is read
                    ' only after the user has answered.
                    Dim FSalva As New msgConferma : FSalva.Owner = Me : FSalva.ShowDialog()

                    If _SalvaDocConPrzIvati = True Then
                        bolSalvaDocConPrezziIvati = True
                    Else
                        bolSalvaDocConPrezziIvati = False
                    End If
                ElseIf _VisStatoCheckBox("chkNonVisMsgDocPrzIvati", Me.Name) = True Then
                    bolSalvaDocConPrezziIvati = True
                End If
            Else
                bolSalvaDocConPrezziIvati = True
            End If
        Else
            bolSalvaDocConPrezziIvati = True
        End If

        Return bolSalvaDocConPrezziIvati

    End Function

#Region "Schede aggiuntive-suppletive (Fatt.Elettronica, Voci Cassa, ecc.)"

#Region "Scheda Fatturazione Elettronica "

    ''' <summary>
    ''' These GotFocus/LostFocus pairs give the e-invoicing fields a yellow background while they
    ''' have focus and a white one when they lose it.
    ''' </summary>
    Private Sub txtCodNazione_Committente_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodNazione_Committente.GotFocus
        YellowColor(txtCodNazione_Committente)
    End Sub
    Private Sub txtCodNazione_Committente_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodNazione_Committente.LostFocus
        WhiteColor(txtCodNazione_Committente)
    End Sub
    Private Sub txtCodiceDestinatario_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodiceDestinatario.GotFocus
        YellowColor(txtCodiceDestinatario)
    End Sub
    Private Sub txtCodiceDestinatario_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodiceDestinatario.LostFocus
        WhiteColor(txtCodiceDestinatario)
    End Sub
    Private Sub txtPEC_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPEC.GotFocus
        YellowColor(txtPEC)
    End Sub
    Private Sub txtPEC_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPEC.LostFocus
        WhiteColor(txtPEC)
    End Sub
    Private Sub btnAggiornaDatiAnagrafici_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAggiornaDatiAnagrafici.Click
        ' Answering No leaves the master data untouched. On Yes, a non-empty PEC must pass
        ' ValidaEmail before anything is written; an empty PEC is allowed and is saved as empty.
        Dim rispo As DialogResult = MessageBox.Show("Aggiornare i dati nella tabella Anagrafica del nominativo corrente?", "Messaggio di conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If rispo = Windows.Forms.DialogResult.No Then
            Exit Sub
        Else
            If Len(Trim(txtPEC.Text)) <> 0 And ValidaEmail(Trim(txtPEC.Text)) = False Then
                MessageBoxAutoClose.Show("Indirizzo PEC non corretto!", "Attenzione")
                txtPEC.Focus()
                Exit Sub
            End If

            Dim intIDDocumento As Integer = Convert.ToInt32(txtIDDoc.Text)

            Dim IDAnagr As Integer
            ' An empty customer ID becomes 0. Any other text is converted implicitly, and this
            ' happens before the Try block.
            If Len2(txtIDAnagrafica.Text) = 0 Then
                IDAnagr = 0
            Else
                IDAnagr = txtIDAnagrafica.Text
            End If

            ' The master data is rewritten from the destination fields of this tab. The recipient
            ' code from txtCodiceDestinatario goes into the CodUfficioPA column. Every value is
            ' trimmed and passed as a parameter; only the customer ID is concatenated into the
            ' statement.
            Dim sqlString As String = "UPDATE ANAGRAFICA SET [Piva] = @Piva " & _
       ",[CodiceFiscale] = @CodiceFiscale " & _
       ",[Indirizzo] = @Indirizzo " & _
       ",[PEC] = @PEC " & _
       ",[Città] = @Città " & _
       ",[Provincia] = @Provincia " & _
       ",[Cap] = @Cap " & _
       ",[Nazione] = @Nazione " & _
       ",[CodUfficioPA] = @CodUfficioPA " & _
 " WHERE IDAnagrafica = " & IDAnagr & ""

            Using SQL_Conn As New SqlConnection(DB_connessione.GetConnectionString())
                Dim command As SqlCommand = New SqlCommand(sqlString, SQL_Conn)


                command.Parameters.AddWithValue("@Piva", Trim(txtPIVA_D.Text))
                command.Parameters.AddWithValue("@CodiceFiscale", Trim(txtCF_D.Text))
                command.Parameters.AddWithValue("@Indirizzo", Trim(txtIndirizzo_D.Text))
                command.Parameters.AddWithValue("@PEC", Trim(txtPEC.Text))
                command.Parameters.AddWithValue("@Città", Trim(txtCittà_D.Text))
                command.Parameters.AddWithValue("@Provincia", Trim(txtProvincia_D.Text))
                command.Parameters.AddWithValue("@Cap", Trim(txtCap_D.Text))
                command.Parameters.AddWithValue("@Nazione", Trim(cmbNazione_D.Text))
                command.Parameters.AddWithValue("@CodUfficioPA", Trim(txtCodiceDestinatario.Text))

                Try
                    SQL_Conn.Open()
                    ' The affected-row count is written to the console; a count of 0 is reported
                    ' instead of the success message. Connection or update errors are shown in the
                    ' auto-closing message box instead of the success message.
                    Dim RowsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", RowsAffected)
                    SQL_Conn.Close()


                    If RowsAffected = 0 Then
                        MessageBoxAutoClose.Show("Nessun nominativo aggiornato in anagrafica", "Attenzione")
                    Else
                        MessageBoxAutoClose.Show("Dati Anagrafici modificati in anagrafica", "Attenzione")
                    End If
                Catch ex As Exception
                    MessageBoxAutoClose.Show(ex.Message, "Attenzione")
                End Try
            End Using

        End If

    End Sub

    Private Sub cmbEsigibilitàIVA_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEsigibilitàIVA.GotFocus
        YellowColor(cmbEsigibilitàIVA)
    End Sub

    Private Sub cmbEsigibilitàIVA_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEsigibilitàIVA.LostFocus
        WhiteColor(cmbEsigibilitàIVA)
    End Sub

#End Region

#Region "Causali Documento"

    Private Sub btnCausaliDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCausaliDoc.Click

        Try
            ' intElementoSel is reset to 0 before the dialog opens, so a value of 0 afterwards
            ' means nothing was chosen. In that case the previous text is restored. Otherwise the
            ' reason's description is read from TabCodificaFattPA by the chosen ID.
            intElementoSel = 0
            Dim strDescr As String = Trim(txtCausaleDocumento.Text)
            Dim FormCausDoc As New DlgCausaliDoc
            FormCausDoc.Owner = Me
            FormCausDoc._TipoCodifica = "CAUSALEDOC"
            FormCausDoc.ShowDialog()
            If intElementoSel = 0 Or intElementoSel = 0 Then
                txtCausaleDocumento.Text = strDescr
            Else
                txtCausaleDocumento.Text = cl.sqlScalar_str("SELECT Descrizione FROM TabCodificaFattPA WHERE IDCodifica = " & intElementoSel & "")
            End If
        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try

    End Sub

    Private Sub txtCausaleDocumento_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCausaleDocumento.GotFocus
        YellowColor(txtCausaleDocumento)
    End Sub

    Private Sub txtCausaleDocumento_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCausaleDocumento.LostFocus
        WhiteColor(txtCausaleDocumento)
    End Sub

#End Region

    Private Sub btnAssociaNatura_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssociaNatura.Click
        ' The VAT-code dialog opens for browsing only, with its OK button hidden. Nothing is read
        ' back from it.
        Dim FormNatura As New DlgCodiciIva
        FormNatura.Owner = Me
        FormNatura.Text = My.Application.Info.Title & " - Codici IVA"
        FormNatura.btnOK.Visible = False
        FormNatura.ShowDialog()

    End Sub

    Private Sub lnkCausaleDoc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkCausaleDoc.Click
        txtCausaleDocumento.Clear()
    End Sub

#Region "Scheda Aggiuntiva (Cassa)"

    Private Sub btnTipoCassa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTipoCassa.Click
        Try
            ' The dialog's own clFatt is filtered to TipoCodifica 'TC' before it is shown. After a
            ' choice, this form's clFatt is reloaded by the chosen ID and txtTipoCassa receives
            ' the Codifica column. If several rows matched, the last one would win; if none
            ' matched, the text stays as it was.
            intElementoSel = 0
            Dim strRegmFiscale As String = Trim(txtTipoCassa.Text)
            Dim FormRegFiscali As New DlgRegimiFiscali
            FormRegFiscali.Owner = Me
            FormRegFiscali.clFatt.DSTabCodificaFattPA("WHERE TipoCodifica = 'TC'")
            FormRegFiscali.ShowDialog()
            If intElementoSel = 0 Or intElementoSel = 0 Then

                txtTipoCassa.Text = strRegmFiscale
            Else

                clFatt.DSTabCodificaFattPA("WHERE IDCodifica= " & intElementoSel & "")

                Dim objDS As New DataSet()
                objDS = clFatt.DS_TabCodificaFattPA
                Dim c As Integer

                For c = 0 To objDS.Tables(0).Rows.Count() - 1
                    txtTipoCassa.Text = objDS.Tables(0).Rows(c)("Codifica")
                Next


            End If

        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try


    End Sub


#End Region

    Private Sub lblInfoCodici_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblInfoCodici.LinkClicked
        intElementoSel = 0
        Dim FormInfoCodici As New InfoCodici
        FormInfoCodici.Owner = Me
        FormInfoCodici.ShowDialog()

        Dim strDescr As String = Trim(cmbCodiceRit.Text)
        ' intElementoSel is reset before this dialog, so 0 on return means nothing was chosen.
        ' A non-zero value is used directly as the combo's SelectedIndex, which means
        ' index 0 can never be picked this way.
        If intElementoSel = 0 Or intElementoSel = 0 Then
            cmbCodiceRit.Text = strDescr
        Else
            cmbCodiceRit.SelectedIndex = intElementoSel
        End If

    End Sub

    Private Sub btnConfigParametri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfigParametri.Click
        Dim Form_Parametri As New ImpostazioniFatturaPA()
        Form_Parametri.Owner = Me
        ' The parameters window receives the document ID converted from txtIDDoc with CInt, so the
        ' text must be numeric.
        Form_Parametri.intIDDOc = CInt(txtIDDoc.Text)
        Form_Parametri.ShowDialog()
    End Sub

    Public Sub InizializzaSchedaFatturazioneElettronica()

        ' The default document reason is the TabCodificaFattPA row marked predefinito; its
        ' description is trimmed.
        txtCausaleDocumento.Text = Trim(cl.sqlScalar_str("SELECT Descrizione FROM TabCodificaFattPA WHERE predefinito = 'True'"))

        ' The transmission format and currency are fixed at FPR12 and EUR. The VAT chargeability
        ' combo is set to index 3 when suspended VAT is ticked, and to index 1 otherwise.
        cmbFormatoTrasmissione.Text = "FPR12"
        cmbCodiceValuta.Text = "EUR"
        If opzIvaSospesa.Checked = True Then
            cmbEsigibilitàIVA.SelectedIndex = 3
        Else
            cmbEsigibilitàIVA.SelectedIndex = 1
        End If

        cmbTipoPagamento.Text = Nothing

        ' The document-type description and code are cleared first. They are refilled only for
        ' type 2 with strTipoFatt FIMM or FACC (TD01) or FNDA (TD05), and for type 12 (TD04).
        ' Every other combination leaves them empty.
        txtDescrizioneDoc_FattPA.Clear()
        txtCodificaTipoDoc_FattPA.Clear()

        'ricavo 'codifica tipo documento fattura PA

        If intTipoDocumento = eTipoDoc.Fatture Then
            If strTipoFatt = "FIMM" Or strTipoFatt = "FACC" Then
                GetCodificaFattPA("TD01")
            ElseIf strTipoFatt = "FNDA" Then
                GetCodificaFattPA("TD05")
            End If
        ElseIf intTipoDocumento = eTipoDoc.notediAccredito Then
            GetCodificaFattPA("TD04")
        End If


    End Sub


    ''' <summary>
    ''' FUNZIONE CHE RICAVA LA CODIFICA IN FATTURA ELETTRONICA DELLA MODALITà DI PAGAMENTO INDIVIDUATA NELLA SCHEDA PAGAMENTO
    ''' LA USIAMO PER POPOLARE IN AUTOMATICO IL CAMPO IN FEL
    ''' </summary>
    ''' <param name="intIDModPagamento">ID DELLA MODALITà DI PAGAMENTO</param>
    ''' <remarks></remarks>
    Public Sub aggiornaCodificaPagamentiInFattElettronica(intIDModPagamento As Integer)
        ' This runs only for types 2 and 12. For type 2 it also requires strTipoFatt to be FIMM,
        ' FACC or FNDA, the same invoice kinds that InizializzaSchedaFatturazioneElettronica maps
        ' to a document code.
        If intTipoDocumento <> eTipoDoc.Fatture And intTipoDocumento <> eTipoDoc.notediAccredito Then Return

        'solo se fattura va avanti
        If intTipoDocumento = eTipoDoc.Fatture Then
            If strTipoFatt <> "FIMM" And strTipoFatt <> "FACC" And strTipoFatt <> "FNDA" Then Return
        End If

        cmbTipoPagamento.Text = Nothing

        Dim strModPagamento As String
        Dim strCodifPagamento As String

        If intIDModPagamento <> 0 Then

            ' Two lookups run in sequence. The payment mode's description is read by ID, then that
            ' description is matched against the 'MP' rows of TabCodificaFattPA to find its
            ' e-invoice code. Single quotes are doubled so that a description containing an
            ' apostrophe still forms a valid string literal.
            strModPagamento = cl.sqlScalar_str("SELECT TipoPagamento FROM TabModalitaPagamento WHERE IDModPagamento = " & intIDModPagamento & "")
            strCodifPagamento = cl.sqlScalar_str("SELECT Codifica FROM TabCodificaFattPA WHERE TipoCodifica = 'MP' AND Descrizione = '" & Replace(strModPagamento, "'", "''") & "'")

            cmbTipoPagamento.Text = strModPagamento
            lblDescrModPag.Text = strCodifPagamento

        Else

            cmbTipoPagamento.Text = Nothing
            lblDescrModPag.Text = "---"

        End If

        ' When the mode ID is 0, strCodifPagamento is never assigned; Len of Nothing is 0, so the
        ' association link is shown. The link is also shown when a mode has no matching 'MP' code.
        If Len(strCodifPagamento) = 0 Then
            lnkAssociaTipoPagamento.Visible = True
        Else
            lnkAssociaTipoPagamento.Visible = False
        End If

    End Sub

#End Region

#Region "Importo Bollo"

    Private Sub txtImportoBollo_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtImportoBollo.GotFocus
        YellowColor(txtImportoBollo)
    End Sub

    Private Sub txtImportoBollo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtImportoBollo.LostFocus
        WhiteColor(txtImportoBollo)


        ' Whatever was typed is normalised when the field loses focus. Empty text or a lone comma
        ' becomes 0, and any other text is converted implicitly. The result is formatted with two
        ' decimals, so "2" becomes "2,00" under a comma-decimal culture.
        Dim decImportoBollo As Decimal

        If Len2(txtImportoBollo.Text) = 0 Then
            decImportoBollo = 0
        Else
            If txtImportoBollo.Text = "," Then
                decImportoBollo = 0
            Else
                decImportoBollo = txtImportoBollo.Text
            End If
        End If

        txtImportoBollo.Text = FormatNumber(decImportoBollo, 2)

    End Sub

    Private Sub txtImportoBollo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtImportoBollo.KeyPress
        Dim intTasto As Short = Asc(e.KeyChar)

        ' Only digits, backspace, comma, dot and the Ctrl+C, Ctrl+V and Ctrl+X control codes pass.
        ' Anything else is replaced by Keys.None, which becomes Chr(0) below so that no character
        ' is inserted.
        If intTasto < 48 And intTasto <> 24 And intTasto <> 8 And intTasto <> 44 And intTasto <> 46 And intTasto <> 3 And intTasto <> 22 Then intTasto = Keys.None
        If intTasto > 57 Then intTasto = Keys.None
        ' A dot is turned into a comma, and a second comma is rejected. For example, typing "."
        ' into "2,5" is suppressed.
        If e.KeyChar = "." Then intTasto = 44

        If intTasto = 44 And txtImportoBollo.Text.IndexOf(",") >= 0 Then
            intTasto = Keys.None
        End If


        '--- codice anti-incolla
        If intTasto = 22 Then 'CTRL+V: si accetta solo testo numerico
            ' A paste is allowed only when the clipboard text is numeric. Otherwise the key is
            ' cancelled in the same way as a rejected character.
            Dim strTxt2 As String = My.Computer.Clipboard.GetText
            Dim bolNume As Boolean = IsNumeric(strTxt2)
            If bolNume = False Then
                intTasto = Keys.None
            End If
        End If
        ' The filtered code is written back into KeyChar, so a rejected key reaches the text box
        ' as Chr(0) and a dot arrives as a comma.
        e.KeyChar = Chr(intTasto)

    End Sub


#End Region


End Class
