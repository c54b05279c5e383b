Imports System.Threading

Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    Function CollectionArtSottoScorta() As Collection
        Dim collecn As New Collection
        ' Only document types 2 and 8 are checked. Every other type gets an empty collection, so
        ' GeneraOrdineDaArtSottoscorta finds nothing to order.
        If intTipoDocumento <> 2 And intTipoDocumento <> 8 Then Return collecn

        If dgDettagli.RowCount = 0 Then Return collecn

        Dim i As Integer
        collecn.Clear()

        ' The year of the document date goes into intAnnoDocumento, which
        ' GeneraOrdineDaArtSottoscorta passes to the order form. DataDoc.Text must convert to a
        ' Date, or this line throws.
        Dim startDate As Date = DataDoc.Text
        intAnnoDocumento = startDate.Year

        ' The loop returns dgDettagli row indexes, not article IDs. i starts at 0, and GoTo si_rip
        ' jumps straight to the increment for rows that are not checked.
        Do Until i = dgDettagli.RowCount
            Dim intIDarticolo As Integer = dgDettagli("IDarticolo", i).Value
            Dim inttipologiaart As Integer = dgDettagli("IDTipologiaArt", i).Value
            Dim bitScaricoMagazzino As Boolean = dgDettagli(nCol_ScaricaMagazzino, i).Value
            ' A row is skipped if it has no article, if its article type is 99 or 5, or if the
            ' line does not unload the warehouse.
            If intIDarticolo = 0 Or inttipologiaart = 99 Or inttipologiaart = 5 Or bitScaricoMagazzino = False Then
                GoTo si_rip
            End If

            Dim intIDmag As Integer = dgDettagli("colIDMagazzino", i).Value
            Dim decQtà As Decimal = dgDettagli(nCol_Quantità, i).Value

            ' Stock is read for the row's own warehouse, so the same article on two warehouses is
            ' checked separately.
            Dim decQtàAttuale As Decimal = SQL_RicavaGiacenzaArticolo(intIDarticolo, intIDmag)

            Dim decScorta As Decimal
            ' A minimum of zero switches the check off for that article below.
            decScorta = cl._sqlScalar_dbl("SELECT QtàMinima FROM ARTICOLI WHERE IDArticolo ='" & intIDarticolo & "'")

            Dim decQtàImpegnata As Decimal = SQL_RicavaQtàimpegnata_ordinata(intIDarticolo, intIDmag, 4)

            ' Projected level is current stock plus the quantity from
            ' SQL_RicavaQtàimpegnata_ordinata in mode 4, minus this line's quantity. For example,
            ' stock 10, that quantity 2 and a line quantity of 5 give 7; with a minimum of 8 the
            ' row is added, with a minimum of 6 it is not.
            Dim decGiacenza As Decimal = (decQtàAttuale + decQtàImpegnata) - decQtà

            If decScorta <> 0 Then
                ' Equality counts as under stock, so a level exactly at the minimum is reported.
                If decGiacenza <= decScorta Then collecn.Add(i)
            End If

si_rip:
            i += 1
        Loop

        Return collecn
    End Function
    ''' <summary>
    ''' bitClickPulsante is True when the user pressed the button. In that case no confirmation is
    ''' asked and an empty result gets an auto-closing notice. On automatic calls an empty result
    ''' stays silent.
    ''' </summary>
    Sub GeneraOrdineDaArtSottoscorta(ByVal bitClickPulsante As Boolean)
        Dim c As DialogResult
        Dim c_articoli_sottoscorta As New Collection
        c_articoli_sottoscorta = CollectionArtSottoScorta()

        If c_articoli_sottoscorta.Count > 0 Then

            If bitClickPulsante = False Then
                c = MessageBox.Show("Nel documento sono presenti articoli in sottoscorta" & Chr(13) & Chr(10) _
                                    & "Si desidera generare un ordine per i seguenti articoli?", "Generazione Ordine da articoli in sottoscorta", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk)
                If c = DialogResult.No Then Exit Sub
            End If


            ' The order form receives the row-index collection with the source document ID, year
            ' and type. intAnnoDocumento was just refreshed by CollectionArtSottoScorta.
            Dim f As New frmArtSottoscortaPerOrdine With {
                    .Owner = Me,
                    .intIDDoc_Fattura_Vbanco_Origine = intIDFattura,
                    .intAnnoDocumento = intAnnoDocumento,
                    .intIDTipoDoc_Fattura_Vbanco = intTipoDocumento,
                    .collectionArtInSottoscorta = c_articoli_sottoscorta,
                    .FormPadre = Me.Name
                }
            f.ShowDialog()

            ' After the modal form closes, the check runs again, so the button's blinking matches
            ' what is still under stock.
            VerificaSottoscorta()
        Else
            If bitClickPulsante = True Then
                MessageBoxAutoClose.Show("Nel documento non sono presenti articoli in sottoscorta.", "Attenzione")
            End If
        End If
    End Sub
    Private et As Boolean

    ''' <summary>
    ''' Each tick flips et and swaps the button image between red and black, giving a 500 ms blink
    ''' while _VerificaSottoscorta keeps the timer running. The interval is set inside the tick, so
    ''' the first tick uses whatever interval the timer had before.
    ''' </summary>
    Private Sub TimerSottoscorta_Tick(sender As Object, e As EventArgs) Handles TimerSottoscorta.Tick
        TimerSottoscorta.Interval = 500
        TimerSottoscorta.Enabled = True
        TimerSottoscorta.Start()

        et = Not et

        If et Then
            btnGeneraOrdineSottoscorta.Image = My.Resources.w10_decrease_32_red
        Else
            btnGeneraOrdineSottoscorta.Image = My.Resources.w10_decrease_32_black
        End If

    End Sub
    ''' <summary>
    ''' This reads the grid and drives the timer, so it has to run on the UI thread.
    ''' WorkVerificaSottoScorta reaches it through Me.Invoke.
    ''' </summary>
    Public Sub _VerificaSottoscorta()
        Dim c As New Collection

        c = CollectionArtSottoScorta()
        ' The button blinks while at least one row is under stock. Otherwise the timer stops and
        ' the image is reset to black, so it does not stay red from the last tick.
        If c.Count > 0 Then
            TimerSottoscorta.Start()
        Else
            TimerSottoscorta.Stop()
            btnGeneraOrdineSottoscorta.Image = My.Resources.w10_decrease_32_black
        End If

    End Sub
    ''' <summary>
    ''' A new thread is started on every call. It does not run the stock check itself; it only waits
    ''' and then hands the check back to the UI thread.
    ''' </summary>
    Sub VerificaSottoscorta()
        thSottoScorta = New Thread(AddressOf WorkVerificaSottoScorta)
        thSottoScorta.Start()
    End Sub
    Sub WorkVerificaSottoScorta()
        Dim t As New _VerSottoScorta(AddressOf _VerificaSottoscorta)
        ' The half-second wait happens off the UI thread, so the form stays responsive before the
        ' check is invoked.
        Thread.Sleep(500)
        ' Invoke is used only when called off the UI thread, which is always the case from
        ' VerificaSottoscorta. Any exception from the invoked check is swallowed.
        If Me.InvokeRequired Then
            Try
                Me.Invoke(t)
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Switches between the customer lookup box and a free-text name box, so only one of them is
    ''' visible at a time.
    ''' </summary>
    Private Sub checkClienteLibero_Click(sender As Object, e As EventArgs) Handles checkClienteLibero.Click
        If checkClienteLibero.Checked Then
            txtCliente.Visible = False
            txtClienteManuale.Visible = True
            txtClienteManuale.Focus()
        Else
            txtCliente.Visible = True
            txtClienteManuale.Visible = False
        End If
    End Sub
    Private Sub txtClienteManuale_GotFocus(sender As Object, e As EventArgs) Handles txtClienteManuale.GotFocus
        YellowColor(txtClienteManuale)
    End Sub
    Private Sub txtClienteManuale_LostFocus(sender As Object, e As EventArgs) Handles txtClienteManuale.LostFocus
        WhiteColor(txtClienteManuale)
    End Sub
    Private Sub btnBanca_Click(sender As Object, e As EventArgs) Handles btnBanca.Click
        ' visElencoBanche is expected to leave the chosen bank ID in intElementoSel. Resetting it
        ' to 0 first means a 0 afterwards signals no choice, and the handler exits.
        intElementoSel = 0
        visElencoBanche(Me, 0)
        If intElementoSel = 0 = True Or intElementoSel = 0 = True Then Exit Sub

        Dim strBanca As String = cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca = '" &
                                                  intElementoSel & "'")
        Dim strIban As String = cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca = '" & intElementoSel & "'")
        Dim strNumConto As String

        ' The label always begins with "Iban: ", even when the bank has no IBAN stored.
        If strIban.Length = 0 Then
            strNumConto = "Iban: "
        Else
            strNumConto = "Iban: " & strIban
        End If

        txtIDBancaNs.Text = intElementoSel
        txtBancaAzienda.Text = Trim(strBanca)
        lblBancaRifAzienda.Text = "Banca Rif. ns Azienda - " & strNumConto

        ' The description stored on installments is the bank name followed directly by the "Iban:
        ' ..." text, with no separator.
        Dim strData As String = strBanca & strNumConto

        ' Installment rows are updated only when Registra is True. Rows credited to "Banca" get
        ' the chosen bank; all other rows get bank ID 0 and an empty description.
        If Registra = True Then
            For k As Integer = 0 To dgRatePagamenti.RowCount - 1
                If CStr(dgRatePagamenti("dgAccreditoInConto", k).Value) = "Banca" Then
                    dgRatePagamenti("dgIDBancaAzienda", k).Value = intElementoSel
                    dgRatePagamenti("dgDescrBancaAzienda", k).Value = strData
                Else
                    dgRatePagamenti("dgIDBancaAzienda", k).Value = 0
                    dgRatePagamenti("dgDescrBancaAzienda", k).Value = ""
                End If
            Next
        End If

    End Sub
    ''' <summary>
    ''' Uses the bank linked to the payment method. When that ID is 0, it falls back to the
    ''' company's default bank.
    ''' </summary>
    Private Sub SelezionaBancaAssociataModalità(ByVal intModPag As Integer)
        Dim intIDbanca As Integer = cl._sqlScalar_int("SELECT IDBanca FROM TabModalitaPagamento WHERE IDModPagamento ='" & intModPag & "'", Nothing)

        If intIDbanca = 0 Then
            BancaPredefinitaAzienda()
            Exit Sub
        End If

        DatiBancaPerIDBanca(intIDbanca)

    End Sub
    Private Sub BancaPredefinitaAzienda()
        ' IDAnagrafica '0' selects the company's own banks, and only the one flagged Predefinito
        ' is taken. The resulting ID is passed on without a check.
        Dim intIDbanca As Integer = cl._sqlScalar_int("SELECT IDBanca FROM TabBanche WHERE IDAnagrafica = '0' AND Predefinito = 'True'", Nothing)

        DatiBancaPerIDBanca(intIDbanca)

    End Sub
    ''' <summary>
    ''' Fills the bank ID, name and IBAN fields from one TabBanche row. Unlike btnBanca_Click, it
    ''' leaves the installment grid untouched.
    ''' </summary>
    Private Sub DatiBancaPerIDBanca(ByVal intIDBanca As Integer)
        Dim strBanca As String = cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca = '" & intIDBanca & "'")
        Dim strIban As String = cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca = '" & intIDBanca & "'")

        Dim intIDConto As Integer = cl._sqlScalar_int("SELECT IDConto FROM TabBanche WHERE IDBanca = '" & intIDBanca & "'", Nothing)

        txtIDBancaNs.Text = intIDBanca
        txtBancaAzienda.Text = Trim(strBanca)
        lblBancaRifAzienda.Text = "Banca Rif. ns Azienda - " & Trim(strIban)


    End Sub
    Private Sub cmbPagamento_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbPagamento.SelectionChangeCommitted
        ' SelectedValue holds the payment-method ID. A committed change picks the bank again for
        ' that method.
        Dim intModPag As Integer = cmbPagamento.SelectedValue
        SelezionaBancaAssociataModalità(intModPag)
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Shows the current customer, document and loyalty-card field values in a message box.
        MessageBox.Show("Stato variabili: " & vbCrLf &
                        String.Format("intIDCliente: {0} ", intIDCliente) & vbCrLf &
                        String.Format("intIDFattura: {0} ", intIDFattura) & vbCrLf &
                        String.Format("intTipoDocumento: {0} ", intTipoDocumento) & vbCrLf &
                        String.Format("_descrTipoDocumento: {0} ", _descrTipoDocumento) & vbCrLf &
                        String.Format("gestFidelityCard: {0} ", gestFidelityCard))
    End Sub
    Private Sub PanelTastierino_Paint(sender As Object, e As PaintEventArgs) Handles PanelTastierino.Paint

    End Sub

    Private Sub btnPagamento_Click(sender As Object, e As EventArgs) Handles btnPagamento.Click
        Try
            ' Resetting to 0 lets a dialog closed without a choice be detected below. The previous
            ' description is saved first because PopolaModPagamenti reloads the combo.
            intElementoSel = 0

            Dim strDescModPag As String = cmbPagamento.Text

            visModPagamento(Me)
            PopolaModPagamenti()

            ' With no choice, the earlier description is restored, or cleared if it was empty.
            ' Otherwise the new method is selected and its bank is applied.
            If intElementoSel = 0 = True Or intElementoSel = 0 = True Then
                If Len2(strDescModPag) = 0 Then
                    cmbPagamento.Text = Nothing
                Else
                    cmbPagamento.Text = strDescModPag
                End If
            Else
                cmbPagamento.SelectedValue = intElementoSel
                SelezionaBancaAssociataModalità(intElementoSel)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Maps a payment method to a ledger account. "Banca" uses the account of the bank in
    ''' txtIDBancaNs, or cl.idContoBancaPredefinito when that bank ID is 0. "Cassa" uses the default
    ''' cash account. Any other value returns 0, and errors are shown and also return 0.
    ''' </summary>
    Private Function IDContoPerModalitàPag(ByVal intModPag As Integer) As Integer
        Dim intIDConto As Integer
        Try
            Select Case cl.sqlScalar_str("SELECT AccreditoIn FROM TabModalitaPagamento WHERE IDModPagamento='" & intModPag & "'")
                Case "Banca"
                    Dim intIDBanca As Integer
                    ' Comparing Len2 with Nothing works as a test against zero, so empty text
                    ' gives bank ID 0.
                    If Len2(txtIDBancaNs.Text) <> Nothing Then
                        intIDBanca = Convert.ToInt32(txtIDBancaNs.Text)
                    Else
                        intIDBanca = 0
                    End If

                    If intIDBanca <> 0 Then
                        intIDConto = cl._sqlScalar_int("SELECT IDConto FROM TabBanche WHERE IDBanca='" & intIDBanca & "'", Nothing)
                    Else
                        intIDConto = cl.idContoBancaPredefinito
                    End If
                    Return intIDConto
                Case "Cassa"
                    intIDConto = cl.idContoCassaPredefinito
                    Return intIDConto
                Case Else
                    Return 0
            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return 0
        End Try
    End Function
    Private Sub txtCodTesseraPunti_GotFocus(sender As Object, e As EventArgs) Handles txtCodTesseraPunti.GotFocus
        YellowColor(txtCodTesseraPunti)
    End Sub
    Private Sub txtCodTesseraPunti_LostFocus(sender As Object, e As EventArgs) Handles txtCodTesseraPunti.LostFocus
        WhiteColor(txtCodTesseraPunti)
    End Sub
    Private Sub txtCodTesseraPunti_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodTesseraPunti.KeyDown
        ' Enter looks up the customer by loyalty-card code, with apostrophes doubled for the SQL
        ' literal. Customer data and default payments are loaded from the local ID before the form
        ' field intIDCliente is updated.
        If e.KeyData = Keys.Enter Then
            If Len2(txtCodTesseraPunti.Text) = Nothing Then Exit Sub

            Dim strCodTesseraPunti As String = Trim(txtCodTesseraPunti.Text)
            Dim intIDCliente As Integer = cl._sqlScalar_int($"SELECT IDAnagrafica FROM ANAGRAFICA WHERE CodTesseraPunti = '{strCodTesseraPunti.Replace("'", "''")}'", Nothing)

            FiltraDatiCliente(intIDCliente)
            InserisciPagamentiPredefinitiAutom()

            Me.intIDCliente = intIDCliente
        End If
    End Sub
    ''' <summary>
    ''' Shows the customer's points as stored points plus the points this document would earn. It
    ''' exits quietly if there is no customer, loyalty management is off, or the card is inactive.
    ''' </summary>
    Sub GetDisplayPuntiText()
        If intIDCliente = Nothing Then Exit Sub
        If gestFidelityCard = False Then Exit Sub
        If tesseraFidelityAttiva = False Then Exit Sub

        txtDisplayPunti.Visible = True
        lblTesseraPunti.Visible = True
        txtCodTesseraPunti.Visible = True

        Dim Testo As String = VariantType.Empty.ToString
        Dim strSql As String


        ' For a saved document, its own points rows are excluded, so they are not counted twice
        ' alongside the current-document points computed below.
        If intIDFattura = 0 Then
            strSql = $"SELECT SUM(TotPunti) AS Somma FROM TabPuntiTessera WHERE  (IDAnagrafica = {intIDCliente}) GROUP BY IDAnagrafica"
        Else
            strSql = $"SELECT SUM(TotPunti) AS Somma FROM TabPuntiTessera WHERE (IDAnagrafica = {intIDCliente}) AND (IDDocumento <> {intIDFattura}) GROUP BY IDAnagrafica"
        End If

        _TotPuntiPreced = cl._sqlScalar_int(strSql, Nothing)

        ' lblTotIvato must hold a number; _CalcoloTotaliDocPostVendita writes it.
        Dim dectotdoc As Decimal = Convert.ToDecimal(lblTotIvato.Text)
        Dim intPuntiDoc As Integer

        ' Points are whole multiples of _ImportoPerPunto, rounded down. For example, a total of
        ' 57.80 at 5.00 per point gives 11 points. A per-point amount of 0 gives 0 points and
        ' avoids a division by zero.
        If _ImportoPerPunto = 0 Then
            intPuntiDoc = 0
        Else
            intPuntiDoc = Convert.ToInt32(Math.Floor(dectotdoc / _ImportoPerPunto))
        End If

        Testo = $"Tot. Punti accumulati: {_TotPuntiPreced + intPuntiDoc}   (Preced: {_TotPuntiPreced} + Correnti: {intPuntiDoc})"

        txtDisplayPunti.Text = Testo
    End Sub
    ''' <summary>
    ''' Opens the customer's loyalty-card detail, which requires a selected customer and an active
    ''' card.
    ''' </summary>
    Private Sub btnDettaglioPunti_Click(sender As Object, e As EventArgs) Handles btnDettaglioPunti.Click

        If intIDCliente = Nothing Then
            MessageBox.Show("Selezionare un nominativo", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If tesseraFidelityAttiva = False Then
            MessageBox.Show("Il nominativo non ha il codice Tessera" & vbCrLf & "Aprire la scheda Nominativi e generare un per la Fidelity Card.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim f As New DettFidelityCardCliente(intIDCliente, "") With {
            .Owner = Me
        }
        f.ShowDialog()

    End Sub

    ''' <summary>
    ''' After a sale, records the document's points and sales through FidelityManager. It then opens
    ''' the redemption form when the customer's total reaches the threshold in TAB_PARAMETRI.
    ''' </summary>
    Private Sub _CalcolaPunti_VerificaCredito()
        Dim mfcm As New FidelityManager
        If mfcm.GestFidelityCard = False Then Exit Sub
        If tesseraFidelityAttiva = False Then Exit Sub

        ' The description is built from the type, number, numbering year and suffix, then " del "
        ' and the date.
        Dim strDescrDoc As String = _descrTipoDocumento & " " & Trim(txtNumDoc.Text) & Trim(txtNumerazAnno.Text) & Trim(cmbNr2.Text) & " del " & DataDoc.Text
        mfcm.CalcolaPuntiEVendite(intIDFattura, intIDCliente, strDescrDoc)
        '** Calcola Somma punti e verifica Credito
        Dim intSomma As Integer = mfcm.CalcTotaliPuntiPerClienteFunction(intIDCliente)
        Dim intNumPuntiPerPremio As Integer = cl._sqlScalar_int($"SELECT NumPuntiPerPremio FROM TAB_PARAMETRI", Nothing)

        ' The threshold is compared with the total computed after CalcolaPuntiEVendite has
        ' recorded this document's points.
        If intSomma >= intNumPuntiPerPremio Then
            Dim decTotDoc As Decimal = Convert.ToDecimal(lblTotIvato.Text)
            Dim decCreditoAccumulato As Decimal = cl._sqlScalar_dec(String.Format("select TotCreditoRaggiunto from ANAGRAFICA WHERE IDAnagrafica = {0}", intIDCliente))

            Dim f As New frmRiscattaPunti(intIDCliente, intSomma, strDescrDoc, intIDFattura, intTipoDocumento, decTotDoc, decCreditoAccumulato) With {
                    .Owner = Me
                }
            f.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Recomputes all totals from dgDettagli. Cost, sales, revenue and margin use only rows with a
    ''' non-zero account type, while taxable amount, VAT, gross total and quantities use every row.
    ''' The header discount is applied after the loop, and the payment balance is refreshed last.
    ''' </summary>
    Public Sub _CalcoloTotaliDocPostVendita()
        Dim dectotimp As Decimal
        Dim decTotIVA As Decimal
        Dim decTotVenIvatoImmob As Decimal
        Dim decTotIvaImmob As Decimal

        Dim singTot As Single
        Dim dec_tot_venduto As Decimal

        Dim dec_tot_ricavo As Decimal
        Dim dec_perc_ricavo As Decimal

        Dim _TotQtaRighe As Decimal


        ' The Immob totals stay 0 throughout this method, so adding them below leaves the totals
        ' unchanged.
        decTotVenIvatoImmob = 0
        decTotIvaImmob = 0

        Dim decPrezzoArt As Decimal

        decPrezzoArt = 0

        '*** Prende sempre lo sconto TESTATA *******
        Dim _sconto As Decimal

        ' The header discount is a percentage read from lblScontoTot; empty text gives 0.
        If Len2(lblScontoTot.Text) = Nothing Then
            _sconto = 0
        Else
            _sconto = Convert.ToSingle(lblScontoTot.Text)
        End If

        Dim intIDAliqIva As Integer
        Dim i As Integer

        Dim quantità As Single
        Dim intTipoConto As Integer
        Dim reso As Boolean
        Dim decTot_PrezzoAcquisto As Decimal
        decTot_PrezzoAcquisto = 0

        Dim decTot_Vendita As Decimal

        For i = 0 To dgDettagli.RowCount - 1

            quantità = dgDettagli(nCol_Quantità, i).Value()
            reso = dgDettagli("Reso", i).Value
            If Not IsDBNull(dgDettagli(nCol_IDTipoConto, i).Value) Then
                intTipoConto = dgDettagli(nCol_IDTipoConto, i).Value()
            Else
                intTipoConto = 0
            End If

            If Not IsDBNull(dgDettagli(nCol_IDTipoConto, i).Value) Then
                intTipoConto = dgDettagli(nCol_IDTipoConto, i).Value()
            Else
                intTipoConto = 0
            End If

            ' Only rows with an account type contribute to cost and revenue. A DBNull type counts
            ' as 0, so those rows are left out.
            If intTipoConto <> 0 Then


                If Not IsDBNull(dgDettagli(nCol_prezzoAcquisto, i).Value) Then
                    decPrezzoArt = dgDettagli(nCol_prezzoAcquisto, i).Value
                Else
                    decPrezzoArt = 0
                End If

                Dim decQuantità As Decimal
                If Not IsDBNull(dgDettagli("Quantità", i).Value) Then
                    decQuantità = dgDettagli("Quantità", i).Value
                Else
                    decQuantità = 0
                End If

                decTot_PrezzoAcquisto = decTot_PrezzoAcquisto + (decPrezzoArt * decQuantità)

                decTot_Vendita = decTot_Vendita + dgDettagli(nCol_TotImponibile, i).Value
            End If

            'qui calcola anche l'iva X Ogni articolo in base alla minuta...
            If Not IsDBNull(dgDettagli("IDCodIva", i).Value) Then
                intIDAliqIva = dgDettagli("IDCodIva", i).Value
            Else
                intIDAliqIva = 0
            End If


            Dim imp As Decimal = dgDettagli(nCol_TotImponibile, i).Value
            Dim decAliqIva As Decimal = Mod_TabCodiciIva.SQL_RicavaAliqIva(intIDAliqIva)
            ' Row VAT is taxable amount times the rate percentage; for example, 100 at 22 gives
            ' 22. Row VAT is summed unrounded and rounded only once the totals are formatted.
            Dim decIvaRiga As Decimal = (imp * decAliqIva) / 100

            dec_tot_venduto = dec_tot_venduto + dgDettagli("ImportoIvato", i).Value

            Dim Qtà As Decimal = dgDettagli("Quantità", i).Value
            dectotimp = dectotimp + imp
            decTotIVA = decTotIVA + decIvaRiga
            _TotQtaRighe = _TotQtaRighe + Qtà
            singTot = singTot + quantità
        Next i


        ' The margin is a percentage of sales. For example, sales of 200 and cost of 150 give a
        ' revenue of 50 and 25%. Zero sales give 0%.
        dec_tot_ricavo = decTot_Vendita - decTot_PrezzoAcquisto

        If decTot_Vendita <> 0 Then
            dec_perc_ricavo = ((dec_tot_ricavo / decTot_Vendita) * 100)
        Else
            dec_perc_ricavo = 0
        End If

        txtTotCosto.Text = FormatNumber(decTot_PrezzoAcquisto, SQL_intNumDecTotDoc)
        txtTotRicavo.Text = FormatNumber(dec_tot_ricavo, SQL_intNumDecTotDoc)
        txtTotVenduto.Text = FormatNumber(decTot_Vendita, SQL_intNumDecTotDoc)
        txtTotPercRIcavo.Text = FormatNumber(dec_perc_ricavo, 2) & "%"

        ' The discount percentage is applied to both the taxable and VAT totals. For example, 10%
        ' on a taxable 200 and VAT 44 gives 180 and 39.60.
        If _sconto = 0 Then

            decTotIVA = decTotIVA + decTotIvaImmob
            dectotimp = dectotimp + decTotVenIvatoImmob

        Else
            decTotIVA = decTotIVA - (decTotIVA * (_sconto / 100)) + decTotIvaImmob
            dectotimp = dectotimp - (dectotimp * (_sconto / 100)) + decTotVenIvatoImmob
        End If

        ' Net-price mode: taxable and VAT are rounded first and the gross total is their sum, so
        ' the three displayed totals always add up.
        If opzInsPrzIvato.Checked = False Then

            '*** 23/01/21
            dectotimp = FormatNumber(dectotimp, SQL_intNumDecTotDoc)
            decTotIVA = FormatNumber(decTotIVA, SQL_intNumDecTotDoc)

            Dim decTotIvato As Decimal = dectotimp + decTotIVA

            txtTotImponibile.Text = FormatNumber(dectotimp, SQL_intNumDecTotDoc)
            txtTotIVA.Text = FormatNumber(decTotIVA, SQL_intNumDecTotDoc)
            lblTotIvato.Text = FormatNumber(decTotIvato, SQL_intNumDecTotDoc)
        Else
            ' Gross-price mode: the gross total comes from the discounted sum of ImportoIvato, and
            ' the displayed VAT is gross minus rounded taxable, not the summed row VAT.
            Dim decTotIvato As Decimal

            decTotIvato = dec_tot_venduto
            decTotIvato = decTotIvato - ((decTotIvato * _sconto) / 100) + decTotIvaImmob + decTotVenIvatoImmob

            dectotimp = FormatNumber(dectotimp, SQL_intNumDecTotDoc)
            decTotIVA = FormatNumber(decTotIVA, SQL_intNumDecTotDoc)
            lblTotIvato.Text = FormatNumber(decTotIvato, SQL_intNumDecTotDoc)

            txtTotImponibile.Text = FormatNumber(dectotimp, SQL_intNumDecTotDoc)
            txtTotIVA.Text = FormatNumber(decTotIvato - dectotimp, SQL_intNumDecTotDoc)
        End If

        ' Both labels show the quantity sum. lblNumRighe uses the Decimal sum formatted with
        ' SQL_intNumDecQta decimals, while lblNumPezzi shows the Single sum unformatted.
        lblNumRighe.Text = "Tot. Qtà: " & FormatNumber(_TotQtaRighe, SQL_intNumDecQta)
        lblNumPezzi.Text = singTot

        ' The payment balance is recalculated last, once lblTotIvato holds the new gross total.
        RicalcolaSaldoPagamenti()

    End Sub

End Class
