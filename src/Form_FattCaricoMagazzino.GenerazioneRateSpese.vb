Imports System.Globalization
Imports System.Data.SqlClient
Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both instalment builders call Clear on this collection before filling the grid, so it must
    ''' already hold a Collection instance when they run. The grid rows, not this collection,
    ''' receive the new instalments.
    ''' </summary>
    Private ScadenzePagamenti As New Collection
    ''' <summary>
    ''' Filled by InserisciRateInCollectionDaPulsante with the reference text it builds, then passed
    ''' to every grid row that method creates.
    ''' </summary>
    Private strDescrizioneDocumento As String

    ''' <summary>
    ''' Instalment grid columns: rows with dgAcconto checked survive InserisciRateInCollection, and
    ''' rows with dgSaldato checked survive a partial rebuild from the button.
    ''' </summary>
    Friend WithEvents dgAcconto As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents dgSaldato As System.Windows.Forms.DataGridViewCheckBoxColumn

    ''' <summary>
    ''' Valorizza i campi riguardanti la spesa aggiuntiva ed effettua i vari calcoli
    ''' </summary>
    ''' <param name="intIDSpeseDoc"></param>
    ''' <remarks></remarks>
    Private Sub CalcInserisciSpesa(ByVal intIDSpeseDoc As Integer)

        ' These start at zero, so when no row matches the id the charge shows zero amounts, while
        ' txtSpesa keeps its previous text.
        Dim decPrez As Decimal
        Dim decImponibile As Decimal
        Dim decImposta As Decimal
        Dim decAliq As Decimal


        ' If several rows shared the id, the loop below would overwrite the fields on each pass,
        ' so the last row in Descrizione order would decide the values.
        Dim SQLQuery As String = "SELECT Descrizione, AliquotaIVA, Prezzo FROM SpeseDocumento WHERE IDSpesaDoc = '" & intIDSpeseDoc & "' ORDER BY Descrizione"

        Dim SqlCmd As SqlClient.SqlCommand = cl._command_for_SqlDataReader(SQLQuery, Nothing, Nothing, 0)

        Dim dr As SqlClient.SqlDataReader = SqlCmd.ExecuteReader(CommandBehavior.CloseConnection)

        Do While dr.Read()

            Me.txtSpesa.Text = Trim(dr.Item("Descrizione"))

            ' A NULL VAT rate is treated as 0, which makes the tax 0 whatever the price is.
            If (dr.Item("AliquotaIVA") Is DBNull.Value) Then
                decAliq = 0.0@
            Else
                decAliq = dr.Item("AliquotaIVA")
            End If

            ' A NULL price is treated as 0, so both the amount and the tax display as zero.
            If (dr.Item("Prezzo") Is DBNull.Value) Then
                decPrez = 0.0@
            Else
                decPrez = dr.Item("Prezzo")
            End If

        Loop
        dr.Close()

        ' Worked example: price 100 and rate 22 give 100 × 22 / 100 = 22. The value is not rounded
        ' here; FormatNumber rounds it only for display, to SQL_intNumDecTotDoc decimals.
        decImposta = Convert.ToDecimal((decPrez * decAliq) / 100I)

        ' The rate is always shown with two decimals, while the amounts follow the document's
        ' configured decimal count. Unlike the cancel handler, this method does not call
        ' CalcoloTotali and does not rebuild instalments.
        Me.txtAliqIvaSpesa.Text = String.Format("{0:N2}", decAliq)
        Me.txtImportoSpese.Text = FormatNumber(decPrez, SQL_intNumDecTotDoc)
        Me.txtImpostaSpesa.Text = FormatNumber(decImposta, SQL_intNumDecTotDoc)


    End Sub

    ''' <summary>
    ''' Macro evento che annulla le spese aggiuntive inserite
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lmk_AnnullaSpesaAggintiva_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lmk_AnnullaSpesaAggintiva.LinkClicked

        ' Clearing the id and description and zeroing the three amount fields removes the charge
        ' from the form. This must happen before the recalculation below, so the totals no longer
        ' include the charge.
        Me.txtIdSpesa.Text = Nothing
        Me.txtSpesa.Text = Nothing
        Me.txtAliqIvaSpesa.Text = FormatNumber(0, 2)
        Me.txtImportoSpese.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        Me.txtImpostaSpesa.Text = FormatNumber(0, SQL_intNumDecTotDoc)

        ' Totals are recalculated first, then instalments are regenerated.
        ' InserisciRateInCollection reads the new total from txtTotIvato. That method does nothing
        ' unless Registra is True.
        CalcoloTotali()
        InserisciRateInCollection()

    End Sub


    ''' <summary>
    ''' Enter starts a barcode lookup and inserts the item. Backspace and Cancel only hide the "not
    ''' found" label once the box is empty.
    ''' </summary>
    Private Sub txtBarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                ' Setting SuppressKeyPress stops the Enter key from also reaching the text box as
                ' a character.
                e.SuppressKeyPress = True
                If Not VerificaInserimentoFornitore() Then Exit Sub

                ' An empty scan is ignored without any message.
                If Len2(txtBarcode.Text) = 0L Then Exit Sub

                Dim strBarcode As String = Trim(txtBarcode.Text)
                ' The quantity defaults to 1 when txtQta is empty. Text that does not parse stops
                ' the scan with a warning and moves focus to txtQta. Parsing uses the current
                ' culture, so with a comma decimal separator "2,5" is read as 2.5.
                Dim singleQtaBarcode As Single = 1.0F

                If Len2(txtQta.Text) = 0L Then
                    singleQtaBarcode = 1.0F
                ElseIf Not Single.TryParse(txtQta.Text, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, singleQtaBarcode) Then
                    MessageBox.Show("Quantità non valida.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtQta.Focus()
                    Exit Sub
                End If

                ' These two are never assigned in this method, so both are passed to
                ' InserisciArticoloInRiga without a value.
                Dim dataLiquidFatta As Date?
                Dim dataLiquidNonFatta As Date?
                Dim intColore As Integer = 0
                Dim intTaglia As Integer = 0
                Dim intIDArticolo As Integer = 0
                Dim strColore As String = ""
                Dim strTaglia As String = ""

                ' Nothing, DBNull and any value that cannot be converted all become 0, so 0 stands
                ' for "no id" throughout the rest of the method.
                Dim parseToInt = Function(ByVal valore As Object) As Integer
                                     If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0
                                     Try
                                         Return Convert.ToInt32(valore)
                                     Catch
                                         Return 0
                                     End Try
                                 End Function

                ' Nothing and DBNull become an empty string; any other value is converted to text
                ' and trimmed.
                Dim toTrimmedString = Function(ByVal valore As Object) As String
                                          If valore Is Nothing OrElse valore Is DBNull.Value Then Return ""
                                          Return Convert.ToString(valore).Trim()
                                      End Function

                Dim dsBC As System.Data.DataSet = DsQueryUnioneBarcode(strBarcode, Nothing)

                If Not dsBC Is Nothing AndAlso dsBC.Tables.Count > 0 Then
                    ' Each row overwrites the previous one's values, so when several rows match
                    ' the barcode, the last row decides the article, colour and size.
                    For r As Integer = 0I To dsBC.Tables(0).Rows.Count - 1I
                        intIDArticolo = parseToInt(dsBC.Tables(0).Rows(r).Item("IDArticolo"))
                        intColore = parseToInt(dsBC.Tables(0).Rows(r).Item("IDColore"))
                        intTaglia = parseToInt(dsBC.Tables(0).Rows(r).Item("IDTaglia"))
                        strColore = toTrimmedString(dsBC.Tables(0).Rows(r).Item("Colore"))
                        strTaglia = toTrimmedString(dsBC.Tables(0).Rows(r).Item("Taglia"))
                    Next
                End If

                ' An article id of 0 means no usable match. In that case the label is shown and
                ' the barcode text is selected, so the next scan replaces it.
                If intIDArticolo <> 0I Then

                    ' When _InsRapidoBarcodeInDoc is True the row is added straight away.
                    ' Otherwise the description is shown and focus moves to the quantity box, so
                    ' the user can adjust the quantity first.
                    If _InsRapidoBarcodeInDoc() Then

                        Me.lblMsgBarcode.Visible = False

                        Dim intIDMagazzino As Integer = 0

                        ' With no warehouse selected, warehouse id 0 is passed on.
                        If Me.cmbMagazzino.SelectedValue Is Nothing OrElse Me.cmbMagazzino.SelectedValue Is DBNull.Value Then
                            intIDMagazzino = 0
                        Else
                            intIDMagazzino = Convert.ToInt32(Me.cmbMagazzino.SelectedValue)
                        End If

                        ' A nonzero colour id means the barcode resolved to a specific variant, so
                        ' the row is inserted with its size and colour. Otherwise
                        ' VerificaTipologiaArt receives only the article, warehouse and quantity.
                        If intColore <> 0I Then

                            Call InserisciArticoloInRiga(singleQtaBarcode, intIDMagazzino, intIDArticolo, Nothing, dataLiquidFatta, intTaglia, intColore, strColore, strTaglia, 0I, "", dataLiquidNonFatta)

                        Else
                            Call VerificaTipologiaArt(intIDArticolo, intIDMagazzino, singleQtaBarcode)

                        End If

                        ' The box is cleared and refocused so the next scan starts from an empty
                        ' field.
                        Me.txtBarcode.Text = Nothing
                        strBarcode = vbNullString

                        Me.txtBarcode.Focus()

                    Else
                        Me.txtDescrArticolo.Text = cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo).ToString
                        Call txtInserimentorapido(intIDArticolo)
                        Me.txtQta.Focus()
                        ' The name of the barcode box is stored as text in txtFocusSu.
                        Me.txtFocusSu.Text = "txtBarcode"

                    End If

                Else
                    ' Selecting all the text lets the next scan overwrite the unmatched code
                    ' instead of being appended to it.
                    Me.lblMsgBarcode.Visible = True
                    Me.txtBarcode.SelectionStart = 0
                    Me.txtBarcode.SelectionLength = Me.txtBarcode.Text.Length

                End If

            Else
                ' Keys.Cancel is the Cancel key, not Delete. For either key, the label is hidden
                ' only if the box is already empty when the key goes down.
                If e.KeyCode = Keys.Back Then
                    If Len2(txtBarcode.Text) = 0L Then
                        Me.lblMsgBarcode.Visible = False
                    End If

                Else
                    If e.KeyCode = Keys.Cancel Then
                        If Len2(txtBarcode.Text) = 0L Then
                            Me.lblMsgBarcode.Visible = False
                        End If

                    End If
                End If
            End If

        Catch ex As Exception
            ' Any failure during lookup or insertion is only reported in a message. The barcode
            ' text stays in the box and nothing is rethrown.
            MessageBox.Show("Errore durante la lettura del barcode." & vbCrLf & ex.Message, "Barcode", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    ''' <summary>
    ''' KeyDown fires before the text changes, so deleting the last character still sees one
    ''' character there. KeyUp runs after the edit and hides the label once the box is really empty.
    ''' </summary>
    Private Sub txtBarcode_KeyUp(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyUp

        If Len2(txtBarcode.Text) = 0L Then
            Me.lblMsgBarcode.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Performs an exchange sort on a copy of the items, then rewrites the same collection in
    ''' ascending order. An empty collection is left unchanged because none of the loops run.
    ''' </summary>
    Public Sub OrdinaCollection(ByRef COLLDAORDINARE As Collection)

        Dim i As Integer, j As Integer, LowIndex As Integer, HighIndex As Integer
        ' The array is declared with upper bound Count, giving indices 0 to Count. Index 0 stays
        ' unused, so the array positions match the Collection's 1-based positions.
        Dim ListForSorting(COLLDAORDINARE.Count) As Object

        Dim v As Object

        For i = 1 To COLLDAORDINARE.Count
            ListForSorting(i) = COLLDAORDINARE(i)
        Next i

        LowIndex = 1
        ' HighIndex is Count − 1 because the inner loop always compares against a later position,
        ' up to Count.
        HighIndex = UBound(ListForSorting) - 1

        For i = LowIndex To HighIndex
            For j = i + 1 To UBound(ListForSorting)
                ' The < comparison on Object values is resolved at run time, so all items must be
                ' comparable with each other, such as all numbers or all dates. Trace for [3,1,2]:
                ' with i=1, 1<3 swaps to [1,3,2]; with i=2, 2<3 swaps to [1,2,3].
                If ListForSorting(j) < ListForSorting(i) Then
                    v = ListForSorting(i)
                    ListForSorting(i) = ListForSorting(j)
                    ListForSorting(j) = v
                End If
            Next j
        Next i
        ' Save the sorted list back into the first list
        For i = 1 To UBound(ListForSorting)
            ' Each pass removes the first remaining original item and appends the next sorted one.
            ' After Count passes every original is gone and the collection holds only the sorted
            ' sequence.
            COLLDAORDINARE.Remove(1)
            COLLDAORDINARE.Add(ListForSorting(i))
        Next i

    End Sub

    ''' <summary>
    ''' Because this handler exists, the grid does not show its default error dialog for cell data
    ''' errors; such errors are silently ignored.
    ''' </summary>
    Private Sub dgRatePagamenti_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgRatePagamenti.DataError

    End Sub


    Private Sub btnInsModPagDaElenco_Click(sender As Object, e As EventArgs) Handles btnInsModPagDaElenco.Click

        ' Nothing happens without a payment method chosen and at least one detail row in the
        ' document.
        If Len2(Me.cmbPagamento.Text) = 0 Then Exit Sub
        If Me.dgDettagli.RowCount = 0 Then Exit Sub

        ' When instalments already exist, Yes rebuilds everything and No keeps the rows marked
        ' paid. An empty grid always gets a full rebuild.
        If Me.dgRatePagamenti.RowCount <> 0I Then

            Dim r As DialogResult = MessageBox.Show("Vuoi cancellare gli acconti e le rate saldate? " & vbNewLine & vbNewLine & "Si -> Cancella tutto" & vbNewLine & "No -> Lascia le rate saldate", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If r = DialogResult.Yes Then
                Call InserisciRateInCollectionDaPulsante(True)
            ElseIf r = DialogResult.No Then
                Call InserisciRateInCollectionDaPulsante(False)
            End If

        Else
            Call InserisciRateInCollectionDaPulsante(True)

        End If


    End Sub

    ''' <summary>
    ''' With scelta True, all rows are cleared and the whole txtTotImportoPagamento amount is split.
    ''' With scelta False, rows with dgSaldato checked are kept and txtSaldato is subtracted first.
    ''' </summary>
    Public Sub InserisciRateInCollectionDaPulsante(scelta As Boolean)

        Dim strDescrAccredito As String
        Dim intPagFineMese As Boolean
        Dim intNumRate As Integer
        Dim intIDModPag As Integer
        Dim intIDBanca As Integer
        Dim decImportoRata As Decimal
        Dim decTotDocumento As Decimal
        Dim decImportoRata2 As Decimal
        Dim DataScadenza As Date
        Dim intNumGiorniAdd As Integer
        Dim OpzGiorniAdd As Boolean
        Dim dsModPag As DataSet
        Dim strDescrModPag As String


        If scelta Then
            Me.dgRatePagamenti.Rows.Clear()

        Else
            ' The loop walks backwards so removing a row does not shift the indices of rows not
            ' yet visited.
            For iRighe As Integer = Me.dgRatePagamenti.Rows.Count - 1I To 0I Step -1I
                If Me.dgRatePagamenti("dgSaldato", iRighe).Value = False Then
                    Me.dgRatePagamenti.Rows.Remove(Me.dgRatePagamenti.Rows(iRighe))
                End If
            Next

        End If

        ScadenzePagamenti.Clear()

        If scelta Then
            decTotDocumento = 0.0@

        Else

            If Len2(Me.txtSaldato.Text) = 0L Then
                decTotDocumento = 0.0@
            Else
                ' Convert.ToDecimal reads the text using the current culture.
                decTotDocumento = Convert.ToDecimal(Me.txtSaldato.Text)
            End If

        End If

        If (Len2(Me.txtTotImportoPagamento.Text) = 0L) Then
            decImportoRata = 0.0@
        Else
            decImportoRata = Convert.ToDecimal(Me.txtTotImportoPagamento.Text)
        End If

        ' Example: a total of 1000 with 300 already paid leaves 700 to split.
        decImportoRata = (decImportoRata - decTotDocumento)

        ' Only an exact zero stops here, after the balance is recalculated. A negative remainder
        ' still goes on to build instalments.
        If (decImportoRata = 0I) Then
            Call RicalcolaSaldoPagamenti()
            Exit Sub
        Else

            intIDModPag = Convert.ToInt32(Me.cmbPagamento.SelectedValue)

            dsModPag = SQL_DSTabModalitaPagamento("WHERE IDModPagamento = '" & intIDModPag & "'")
            ' If the query returns several rows, the last row's values are kept. With no rows,
            ' these variables keep their defaults.
            For iq As Integer = 0I To dsModPag.Tables(0I).Rows.Count - 1I

                strDescrAccredito = dsModPag.Tables(0I).Rows(iq).Item("AccreditoIn")
                strDescrModPag = dsModPag.Tables(0I).Rows(iq).Item("descrizione")

                If (dsModPag.Tables(0I).Rows(iq).Item("opzGiorniAdd") Is DBNull.Value) Then
                    OpzGiorniAdd = False
                Else
                    OpzGiorniAdd = dsModPag.Tables(0I).Rows(iq).Item("opzGiorniAdd")
                End If

                If (dsModPag.Tables(0I).Rows(iq).Item("nGiorniAdd") Is DBNull.Value) Then
                    intNumGiorniAdd = 0I
                Else
                    intNumGiorniAdd = dsModPag.Tables(0I).Rows(iq).Item("nGiorniAdd")
                End If

            Next

            ' The invoice date, not the registration date, is the base for every due date.
            Me.DataDocumento = Convert.ToDateTime(Me.dteDataFattura.Value)

            If Len2(Me.txtIDBancaNs.Text) = 0L Then

            Else
                intIDBanca = Convert.ToInt32(Me.txtIDBancaNs.Text)
            End If

            ' The bank id passed to every row comes from IDContoPerModalitàPag for the selected
            ' payment method.
            intIDBanca = IDContoPerModalitàPag(intIDModPag)

            intIDFornitore = Convert.ToInt32(Me.txtIDFornitore.Text)

            Dim strDocumento As String = DSFiltraDescrDocumento(intTipoDocumento)
            Dim strRiferimento As String

            ' Both forms produce "<label> N° <number> (<name>)  del <invoice date> - Reg. Doc. N.
            ' <doc number> effettuato il <registration date>", using the pickers' displayed text.
            If intTipoDocumento = 15I Or intTipoDocumento = 21I Then
                strRiferimento = (strDocumento & " N° " & Trim(txtNumDoc.Text) & " (" & Trim(txtNomInModifica.Text) & ")  del " & Me.dteDataFattura.Text & " - Reg. Doc. N. " & Me.txtNumDoc.Text & " effettuato il " & Me.dteDataRegDoc.Text)

            Else
                strRiferimento = (strDocumento & " N° " & Trim(txtNumFatt.Text) & " (" & Trim(txtNomInModifica.Text) & ")  del " & Me.dteDataFattura.Text & " - Reg. Doc. N. " & Me.txtNumDoc.Text & " effettuato il " & Me.dteDataRegDoc.Text)

            End If


            Me.strDescrizioneDocumento = strRiferimento


            ' The number of rule rows for the method decides the path: none gives a single
            ' instalment, otherwise there is one instalment per rule.
            Dim sqlQuery2 As String = "SELECT COUNT(*) FROM TabRatePagamenti WHERE IDModPagamento = '" & intIDModPag & "'"
            Dim intNumRateTrovate As Integer = cl._sqlScalar_int(sqlQuery2, Nothing)


            ' Without rules, one instalment for the full remainder falls due on the invoice date.
            If intNumRateTrovate = 0 Then
                intNumRate = 1I
                decImportoRata2 = decImportoRata
                ''Imposto funzionale per creare la scedenza pari alla quella di default.
                ''per praticità i giorni che andranno poi sommati per ogni scadenza nelle query
                DataScadenza = Me.DataDocumento
                ' The date makes a round trip through culture-dependent text, via
                ' ToShortDateString and then CDate, before it reaches the grid.
                Dim dtd As String = DataScadenza.ToShortDateString
                Dim conta As Integer = dgRatePagamenti.Rows.Count
                dgRatePagamenti.Rows.Add()
                InserisciRateInDataGrid(conta, intIDModPag, CDate(dtd), decImportoRata2, strDescrModPag, strDescrizioneDocumento, decImportoRata, strDescrAccredito, intIDBanca)


                conta += 1
            Else
                intNumRate = intNumRateTrovate
                ' This is an equal share in Decimal, for example 1000 / 3 = 333.333…, before
                ' CalcolaUltimaRata is applied.
                decImportoRata2 = decImportoRata / intNumRate
                Dim k As Integer

                Dim sqlQDettaglioRate As String = "SELECT * FROM TabRatePagamenti WHERE IDModPagamento = '" & intIDModPag & "'"
                Dim dr3 As SqlClient.SqlDataReader = cl._command_for_SqlDataReader(sqlQDettaglioRate, Nothing, Nothing, 0I).ExecuteReader(CommandBehavior.CloseConnection)
                Dim subtotrate As Decimal
                Dim PagFineMese As Boolean
                Dim nGiorniMod As Decimal
                Dim nGiorniScad As Integer
                ' There is no ORDER BY, so grid rows follow whatever order the reader returns the
                ' rules in.
                Do While dr3.Read()

                    If (dr3.Item("PagFineMese") Is DBNull.Value) Then
                        PagFineMese = False
                    Else
                        PagFineMese = dr3.Item("PagFineMese")
                    End If

                    If (dr3.Item("nGiorniScad") Is DBNull.Value) Then
                        nGiorniScad = 0I
                    Else
                        nGiorniScad = dr3.Item("nGiorniScad")
                    End If

                    ' When nGiorniScad / 30 is judged whole, whole months are added; otherwise
                    ' days are added. For example, 60 becomes AddMonths(2), while 45 becomes
                    ' AddDays(45). AddMonths clamps to the month's last day, so 31 January plus 1
                    ' month lands on the end of February.
                    nGiorniMod = (nGiorniScad / 30.0)

                    If Intero(nGiorniMod) Then
                        DataScadenza = Me.DataDocumento.AddMonths(nGiorniMod)
                    Else
                        DataScadenza = Me.DataDocumento.AddDays(nGiorniScad)
                    End If

                    Dim dtd As String = DataScadenza.ToShortDateString

                    Dim conta As Integer = dgRatePagamenti.Rows.Count

                    dgRatePagamenti.Rows.Add()

                    subtotrate += decImportoRata2
                    k += 1

                    ' The result replaces decImportoRata2, so each call receives the amount the
                    ' previous call produced as its share.
                    decImportoRata2 = CalcolaUltimaRata(intNumRate, k, decImportoRata2, decImportoRata)


                    If PagFineMese Then
                        ' Builds the month's last day directly from the year and month.
                        Dim lastdayofmonth As DateTime = New DateTime(DataScadenza.Year, DataScadenza.Month, DateTime.DaysInMonth(DataScadenza.Year, DataScadenza.Month))

                        ' With the extra-days option, nGiorniAdd days are added after the month
                        ' end. For example, a month end on day 31 plus 10 days lands on day 10 of
                        ' the next month.
                        If OpzGiorniAdd Then
                            lastdayofmonth = lastdayofmonth.AddDays(intNumGiorniAdd)
                        End If
                        ' Assigning the DateTime to a String converts it to text; CDate later
                        ' turns that text back into a date.
                        dtd = lastdayofmonth
                    End If

                    InserisciRateInDataGrid(conta, intIDModPag, CDate(dtd), decImportoRata2, strDescrModPag, strDescrizioneDocumento, decImportoRata, strDescrAccredito, intIDBanca)
                    conta += 1

                Loop  '(dr3.Read()
                dr3.Close()

            End If


        End If


    End Sub  ' InserisciRateInCollectionDaPulsante


    ''' <summary>
    ''' Keeps deposit rows, drops all other rows, subtracts txtAcconto from the total, and creates
    ''' one row per rule of the selected payment method, ordered by term. Every failure ends in a
    ''' message box.
    ''' </summary>
    Public Sub InserisciRateInCollection()
        Try

            If Not Registra Then Exit Sub

            ' A missing selection, or one that converts to 0, is rejected before anything in the
            ' grid changes.
            If cmbPagamento.SelectedValue Is Nothing OrElse DbInteger(cmbPagamento.SelectedValue) = 0 Then
                MessageBox.Show("Selezionare una modalità di pagamento valida.", "Rate pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' The loop walks backwards so removals do not skip rows. The new-row placeholder is
            ' skipped because the grid refuses to remove it.
            For index As Integer = dgRatePagamenti.Rows.Count - 1 To 0 Step -1
                Dim rowToCheck As DataGridViewRow = dgRatePagamenti.Rows(index)

                If rowToCheck.IsNewRow Then
                    Continue For
                End If

                ' Only rows with dgAcconto checked survive; every other row, including ones marked
                ' paid, is removed.
                Dim isDeposit As Boolean = DbBoolean(GetGridCellValue(rowToCheck, "dgAcconto"))

                If Not isDeposit Then
                    dgRatePagamenti.Rows.Remove(rowToCheck)
                End If
            Next

            ScadenzePagamenti.Clear()

            Dim strAccreditoIn As String = ""
            Dim strDescrStampaModPag As String = ""
            Dim strDescrizioneDocScad As String = ""
            Dim intIDModPag As Integer = DbInteger(cmbPagamento.SelectedValue)
            Dim intIDBanca As Integer = 0
            Dim intNumRate As Integer = 0

            ' Example: a total of 1200 with a 200 deposit leaves 1000 to split.
            Dim decDaDividereSuRate As Decimal = DbDecimal(txtAcconto.Text)
            Dim decImportoRata As Decimal = DbDecimal(txtTotIvato.Text)
            decImportoRata = decImportoRata - decDaDividereSuRate

            ' A remainder of zero or less adds no rows; only the balance is recalculated.
            If decImportoRata <= 0D Then
                Call RicalcolaSaldoPagamenti()
                Exit Sub
            End If

            Dim intNumGiorniAdd As Integer = 0
            Dim OpzGiorniAdd As Boolean = False
            Dim dsModPag As DataSet = SQL_DSTabModalitaPagamento("WHERE IDModPagamento = " & intIDModPag)

            ' At this point non-deposit rows have already been removed, so returning here leaves
            ' the grid holding deposits only.
            If dsModPag Is Nothing OrElse dsModPag.Tables.Count = 0 OrElse dsModPag.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("Modalità di pagamento non trovata.", "Rate pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Only the first matching payment method row is used.
            With dsModPag.Tables(0).Rows(0)
                strAccreditoIn = SafeText(.Item("AccreditoIn")).Trim()
                strDescrStampaModPag = SafeText(.Item("descrizione")).Trim()
                OpzGiorniAdd = DbBoolean(.Item("opzGiorniAdd"))
                intNumGiorniAdd = DbInteger(.Item("nGiorniAdd"))
            End With

            Dim dataDocumentoValore = ToNullableDate(dteDataFattura.Value)

            If Not dataDocumentoValore.HasValue Then
                MessageBox.Show("La data fattura non è valida.", "Rate pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Date drops any time part, so due dates fall at midnight.
            DataDocumento = dataDocumentoValore.Value.Date

            ' A missing registration date leaves that part of the reference text empty.
            Dim dataDocumentoRiferimento = ToNullableDate(dteDataRegDoc.Value)

            intIDBanca = IDContoPerModalitàPag(intIDModPag)
            intIDFornitore = DbInteger(txtIDFornitore.Text)

            Dim descrizioneDocumentoPag = SafeText(DSFiltraDescrDocumento(intTipoDocumento)).Trim()
            ' In the "dd/MM/yyyy" pattern, "/" is replaced by the current culture's date
            ' separator.
            Dim dataDocumentoTesto = dataDocumentoValore.Value.ToString("dd/MM/yyyy")
            Dim dataDocumentoRiferimentoTesto = If(dataDocumentoRiferimento.HasValue, dataDocumentoRiferimento.Value.ToString("dd/MM/yyyy"), "")
            Dim numeroDocumentoRiferimento = ""

            If intTipoDocumento = Enumeratore.CaricoNonFiscale OrElse intTipoDocumento = Enumeratore.DDT_Carico Then
                numeroDocumentoRiferimento = SafeText(txtNumDoc.Text).Trim()
            Else
                numeroDocumentoRiferimento = SafeText(txtNumFatt.Text).Trim()
            End If

            strDescrizioneDocScad =
                descrizioneDocumentoPag & " N° " & numeroDocumentoRiferimento &
                " (" & SafeText(txtNomInModifica.Text).Trim() & ")  del " &
                dataDocumentoTesto & " - Reg. Doc. N. " & SafeText(txtNumDoc.Text).Trim() &
                " effettuato il " & dataDocumentoRiferimentoTesto


            Dim intNumRateTrovate As Integer = cl._sqlScalar_int("SELECT COUNT(*) FROM TabRatePagamenti WHERE IDModPagamento = " & intIDModPag, Nothing)

            If intNumRateTrovate = 0 Then
                intNumRate = 1I
                Dim decImportoRata2 As Decimal = decImportoRata
                Dim dataPrimaScadenza As Date = dataDocumentoValore.Value.Date
                ' Rows.Add returns the new row's index, which InserisciRateInDataGrid then fills.
                Dim rowIndex As Integer = dgRatePagamenti.Rows.Add()
                InserisciRateInDataGrid(rowIndex, intIDModPag, dataPrimaScadenza, decImportoRata2, strDescrStampaModPag, strDescrizioneDocScad, decImportoRata, strAccreditoIn, intIDBanca)
            Else
                intNumRate = intNumRateTrovate
                Dim decImportoRata2 As Decimal = decImportoRata / intNumRate
                Dim progressivoRate As Integer = 0
                ' Ordering by nGiorniScad makes progressivoRate run from the earliest term to the
                ' latest, so the last position belongs to the longest term.
                Dim dettagliRateSql As String = "SELECT * FROM TabRatePagamenti WHERE IDModPagamento = " & intIDModPag & " ORDER BY nGiorniScad"

                Using dettagliRateCmd As SqlCommand = cl._command_for_SqlDataReader(dettagliRateSql, Nothing, Nothing, 0)
                    Using dettagliRate As SqlDataReader = dettagliRateCmd.ExecuteReader(CommandBehavior.CloseConnection)
                        Do While dettagliRate.Read()
                            progressivoRate += 1

                            Dim PagFineMese As Boolean = DbBoolean(dettagliRate.Item("PagFineMese"))
                            Dim nGiorniScad As Integer = DbInteger(dettagliRate.Item("nGiorniScad"))
                            Dim DataScadenza As Date = dataDocumentoValore.Value.Date

                            ' A nonzero multiple of 30 becomes whole months (30 → 1, 90 → 3); any
                            ' other value, including 0, is added as days. So 0 falls on the
                            ' invoice date, and 45 is 45 days later.
                            If nGiorniScad <> 0I AndAlso nGiorniScad Mod 30I = 0I Then
                                DataScadenza = dataDocumentoValore.Value.Date.AddMonths(nGiorniScad \ 30I)
                            Else
                                DataScadenza = dataDocumentoValore.Value.Date.AddDays(nGiorniScad)
                            End If

                            ' The month end is built directly from the year and month, not by
                            ' parsing text. A due date on day 10 of a 28-day February moves to day
                            ' 28, and with nGiorniAdd 10 it then moves ten days into the next
                            ' month.
                            If PagFineMese Then
                                Dim ultimoGiornoMese As Integer = DateTime.DaysInMonth(DataScadenza.Year, DataScadenza.Month)
                                DataScadenza = New DateTime(DataScadenza.Year, DataScadenza.Month, ultimoGiornoMese)

                                If OpzGiorniAdd Then
                                    DataScadenza = DataScadenza.AddDays(intNumGiorniAdd)
                                End If
                            End If

                            ' The equal share is passed unchanged on every pass, together with the
                            ' rule's position, the count and the total. CalcolaUltimaRata's result
                            ' is the amount written to the row.
                            Dim decImportoRataDaInserire = CalcolaUltimaRata(intNumRate, progressivoRate, decImportoRata2, decImportoRata)
                            Dim rowIndex As Integer = dgRatePagamenti.Rows.Add()
                            InserisciRateInDataGrid(rowIndex, intIDModPag, DataScadenza.Date, decImportoRataDaInserire, strDescrStampaModPag, strDescrizioneDocScad, decImportoRata, strAccreditoIn, intIDBanca)
                        Loop
                    End Using
                End Using
            End If

            ' The balance is recalculated only after all the new rows exist.
            Call RicalcolaSaldoPagamenti()

        Catch ex As Exception
            ' Rows removed before an error stay removed; the message reports the exception text.
            MessageBox.Show("Errore durante la generazione delle rate di pagamento." & vbCrLf & ex.Message, "Rate pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


End Class   'Form_FattCaricoMagazzino
