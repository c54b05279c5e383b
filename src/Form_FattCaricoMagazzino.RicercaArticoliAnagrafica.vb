Imports System.Data.Sql
Imports System.Data.SqlClient
Imports GalsaNor.VariabiliGlobaliAziende
Imports Microsoft.Reporting.WinForms
Imports System.CodeDom
Imports System.Security.Cryptography.Pkcs
Imports System.Data
Imports System.Windows.Forms
Imports ClosedXML.Excel
Imports ClosedXML


Partial Public Class Form_FattCaricoMagazzino
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills an already existing row of dgDettagli with a loaded item: quantity, warehouse, lot or
    ''' serial, expiry and production dates, reference supplier and the resulting stock. It then
    ''' recalculates the row and selects it. The call returns silently when the article ID is not
    ''' positive, when intRiga is outside the grid, or when intRiga points at the placeholder new
    ''' row. Any exception is shown in a message box instead of reaching the caller.
    ''' </summary>
    Public Sub InserisciArticoloSerialeInRiga(ByVal QtaInsArticolo As Single, ByVal intIDMagazzino As Integer, ByVal intIDArt As Integer, ByVal strSerialeLotto As String, ByVal DataScadenzaLotto As DateTime?, ByVal ValintIDFornRif As Integer, ByVal ValstrFornRif As String, ByVal DataProduzioneLotto As DateTime?, ByVal intRiga As Integer)
        Try
            If intIDArt <= 0 Then Exit Sub
            If intRiga < 0 OrElse intRiga >= dgDettagli.Rows.Count Then Exit Sub
            If dgDettagli.Rows(intRiga).IsNewRow Then Exit Sub

            Dim intIDTipologiaArticolo As Integer = 0
            ' The article type read here drives two later steps: how the lot and expiry cells are
            ' formatted, and which stock calculation is used. It is also stored in the row's type
            ' column.
            intIDTipologiaArticolo = cl._sqlScalar_int("SELECT IDTipologiaArticolo FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)
            dgDettagli.Item(nCol_Quantità, intRiga).Value = QtaInsArticolo

            Dim strNomeMagazzino As String

            ' --- CORREZIONE MULTI-MAGAZZINO: Se il magazzino è 0, usa quello predefinito. ---
            If intIDMagazzino = 0 Then
                ' A warehouse ID of 0 means none was chosen. It falls back to IDMagazzinoPredef
                ' from TAB_PARAMETRI, and to warehouse 1 when that parameter is also 0. For
                ' example, ID 0 with the parameter set to 3 gives warehouse 3; with the parameter
                ' at 0 it gives 1.
                Dim intMagazzinoPredef As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
                If intMagazzinoPredef <> 0 Then
                    intIDMagazzino = intMagazzinoPredef
                Else
                    intIDMagazzino = 1 ' Ulteriore fallback se non è nemmeno definito nei parametri.
                End If
            End If
            strNomeMagazzino = Trim(cl.sqlScalar_str("SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = " & intIDMagazzino))
            ' The visible cell holds the warehouse name plus the "  (Apri...)" suffix. The numeric
            ' ID goes in colIDMagazzino, so code that needs the warehouse should read the ID
            ' column and not parse this text.
            dgDettagli.Item(nCol_Magazzino, intRiga).Value = strNomeMagazzino & "  (Apri...)"
            dgDettagli.Item("colIDMagazzino", intRiga).Value = intIDMagazzino


            ' --- Formatta prima, poi assegna per sovrascrivere il comportamento del DB ---
            FormattaCellaLottiEScadenze(intRiga, intIDTipologiaArticolo)
            ' Formatta la griglia per abilitare la modifica.
            FormattaCellaPrezziEImporti(intRiga)

            ' A Nothing lot is stored as an empty string. The same empty string is passed to the
            ' stock query below, so the cell and the calculation agree.
            dgDettagli.Item(nCol_SerialeLotto, intRiga).Value = If(strSerialeLotto, "")

            ' Only the date part of the expiry is kept. A missing expiry clears the cell instead
            ' of writing a default date; the production date below follows the same rule.
            If DataScadenzaLotto IsNot Nothing Then
                dgDettagli.Item(ncol_DataScadLotto, intRiga).Value = DataScadenzaLotto.Value.Date
            Else
                dgDettagli.Item(ncol_DataScadLotto, intRiga).Value = Nothing
            End If
            dgDettagli.Item(nCol_IDTipologiaArt, intRiga).Value = intIDTipologiaArticolo
            dgDettagli.Item("IdFornRiferimento", intRiga).Value = ValintIDFornRif
            dgDettagli.Item("NomeFornitoreRif", intRiga).Value = If(ValstrFornRif, "")
            If DataProduzioneLotto IsNot Nothing Then
                dgDettagli.Item("DataProdLotto", intRiga).Value = DataProduzioneLotto.Value.Date
            Else
                dgDettagli.Item("DataProdLotto", intRiga).Value = Nothing
            End If
            ' The stock query receives the article, warehouse, type, lot, expiry date, production
            ' date and reference supplier. The Giacenza cell therefore depends on this exact
            ' combination, not only on the article.
            dgDettagli.Item(ncol_Giacenza, intRiga).Value = ModSQL_MOvimentazione.SQL_RicavaGiacenzaArticoloPerTipologiaArt( _
                          intIDArt, intIDMagazzino, intIDTipologiaArticolo, Nothing, Nothing, If(strSerialeLotto, ""), DataScadenzaLotto, DataProduzioneLotto, ValintIDFornRif, 0)

            ' Amounts are recalculated only after quantity and lot data are in place. The new row
            ' is then selected.
            CalcoliInDettagli(intRiga)
            SelezionaRigaInserita(intRiga)

            If CollectionArtInDoc.Count > 0 Then intRiga = intRiga + 1

        Catch ex As Exception
            MessageBox.Show("Errore durante l'inserimento del seriale/lotto in riga." & vbCrLf & ex.Message, "Inserimento seriale/lotto", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' After the invoice date is validated, the Registra flag chooses the path. When it is True the
    ''' instalments are rebuilt through InserisciRateInCollection; otherwise only the payment
    ''' balance is recalculated.
    ''' </summary>
    Private Sub dteDataFattura_Validated(sender As Object, e As EventArgs) Handles dteDataFattura.Validated
        If Registra = True Then
            InserisciRateInCollection()
        Else
            RicalcolaSaldoPagamenti()
        End If
    End Sub

    ''' <summary>
    ''' Spreads what is still owed on the VAT-inclusive total evenly across the unpaid instalments
    ''' and leaves paid ones unchanged. Example: total 1000, one paid instalment of 300 and two
    ''' unpaid ones gives 700 to spread, so each unpaid instalment becomes 350. When nothing remains
    ''' (zero or negative) or no unpaid instalment exists, every unpaid instalment is removed.
    ''' txtTotIvato must hold text that CDec can convert.
    ''' </summary>
    Public Sub RIcalcolaRAteNonSaldate()
        Dim decTotDoc As Decimal = CDec(txtTotIvato.Text)

        Dim decTotRateSalad As Decimal
        Dim decImportoDaRidistribuire As Decimal
        Dim intRateNONSaldate As Integer = 0

        'prima conto le rate non saldate
        For i As Integer = dgRatePagamenti.Rows.Count - 1 To 0 Step -1
            ' A row counts as unpaid when dgSaldato is False. Every other row adds its
            ' dgImportoRata to the total already paid.
            If dgRatePagamenti.Item("dgSaldato", i).Value = False Then
                intRateNONSaldate = intRateNONSaldate + 1
            Else
                'sommo l'importo delle rate saldate
                Dim decImportoRata As Decimal = CDec(dgRatePagamenti.Item("dgImportoRata", i).Value)
                decTotRateSalad = decTotRateSalad + decImportoRata
            End If
        Next

        ' questo definisce l'importo che rimane da ridistribuire:
        decImportoDaRidistribuire = decTotDoc - decTotRateSalad

        'se l'importo da ridistribuire è > 0 e ci sono rate da pagare:
        If decImportoDaRidistribuire > 0 And intRateNONSaldate <> 0 Then
            ' The share uses decimal division with no rounding. For example, 100 over 3 unpaid
            ' instalments gives 33.333… each, not cents.
            Dim decSingoloImportoDaUguagliare As Decimal = decImportoDaRidistribuire / intRateNONSaldate

            For i As Integer = dgRatePagamenti.Rows.Count - 1 To 0 Step -1
                If dgRatePagamenti.Item("dgSaldato", i).Value = False Then
                    dgRatePagamenti.Item("dgImportoRata", i).Value = decSingoloImportoDaUguagliare
                End If
            Next
        Else
            'se non c'è più nulla da ridistribuire.... elimino le rate da pagare!
            For i As Integer = dgRatePagamenti.Rows.Count - 1 To 0 Step -1
                ' The loop runs from the last row to the first, so removing row i does not shift
                ' rows that have not been visited yet.
                If dgRatePagamenti.Item("dgSaldato", i).Value = False Then
                    dgRatePagamenti.Rows.Remove(dgRatePagamenti.Rows(i))
                End If
            Next

        End If

        ' The balance is always recalculated, whichever branch ran.
        RicalcolaSaldoPagamenti()
    End Sub

    ''' <summary>
    ''' Opens the scanning dialog modally. Attachments go to the supplier's folder and are linked to
    ''' this document's TabDocumenti record through intIDFattura. An empty supplier field becomes ID
    ''' 0 before the folder path is looked up.
    ''' </summary>
    Private Sub btnAcquisisci_Click(sender As Object, e As EventArgs) Handles btnAcquisisci.Click
        Dim intIDAnagrafica As Integer
        If VerificaLunghezzaNulla.Len2(txtIDFornitore.Text) = 0 Then
            intIDAnagrafica = 0
        Else
            intIDAnagrafica = CInt(txtIDFornitore.Text)
        End If


        Dim strcartella As String = ModSQL_ANAGRAFICA._pathcartellaNominativo(intIDAnagrafica)
        Dim dlgImm As New frmScansiona With {
            .Owner = Me,
            ._NomeFormPadre = Me.Name,
            ._strCartellaCLiente = strcartella,
            ._intIDTabella = intIDFattura,
            ._NomeTabella = "TabDocumenti"
        }
        dlgImm.ShowDialog()
    End Sub


    Private Sub Form_FattCaricoMagazzino_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Maximises the form only when the stored option chkMaxDocAcquisti is set. Otherwise the
        ' designer's window state is kept.
        Dim bitMaximize As Boolean = Mod_CreaFileConfig._VisStatoCheckBox("chkMaxDocAcquisti", "")
        If bitMaximize Then
            WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' gestione della modifica da form storico singolo articolo, naturamente anche tutti i calcoli
    ''' </summary>
    Public Sub ModificaPrezzoDaStorico(ByVal przIvaEscl As Decimal, ByVal numRiga As Integer, sc1 As Decimal, sc2 As Decimal, sc3 As Decimal, sc4 As Decimal, sc5 As Decimal)
        ' Applies a price and five discounts chosen from the article's price history to row
        ' numRiga. The VAT-excluded price goes into both the 4-decimal and the display price
        ' columns. The VAT-inclusive price is rebuilt from the row's VAT code, and then the row
        ' totals are recalculated. numRiga is not range-checked, so callers must pass an existing
        ' row.
        Dim przIvaIVA As Decimal


        dgDettagli.Item(nCol_PrzUnit4dec, numRiga).Value = przIvaEscl
        dgDettagli.Item(ncol_PrzIvaEscl, numRiga).Value = przIvaEscl

        dgDettagli.Item(nCol_Sconto1, numRiga).Value = sc1
        dgDettagli.Item(nCol_Sconto2, numRiga).Value = sc2
        dgDettagli.Item(nCol_Sconto3, numRiga).Value = sc3
        dgDettagli.Item(nCol_Sconto4, numRiga).Value = sc4
        dgDettagli.Item(nCol_Sconto5, numRiga).Value = sc5

        Dim intIDCIVA As Integer = dgDettagli.Item(nCol_IDCodIva, numRiga).Value

        ' The VAT-inclusive price comes from the 4-decimal price just written and the row's VAT
        ' code. The row must therefore already carry an IDCodIva.
        przIvaIVA = Modulo_IvaPredefinita.CalcoloIVA(dgDettagli.Item(nCol_PrzUnit4dec, numRiga).Value, intIDCIVA)
        dgDettagli.Item(ncol_PrzIvaIncl, numRiga).Value = przIvaIVA

        CalcoliInDettagli(numRiga)
    End Sub

    Private Sub txtImportoSpese_Validated(sender As Object, e As EventArgs) Handles txtImportoSpese.Validated
        ' Runs only while bitAvviaFiltro is True, so field updates made while it is False do not
        ' trigger a recalculation. A blank amount or rate counts as 0.
        If bitAvviaFiltro = True Then
            Dim decImpSpese As Decimal
            Dim decPercSpese As Decimal
            Dim decImporto As Decimal
            If VerificaLunghezzaNulla.Len2(txtImportoSpese.Text) = 0 Then
                decImpSpese = 0
            Else
                decImpSpese = Convert.ToDecimal(txtImportoSpese.Text)
            End If
            If VerificaLunghezzaNulla.Len2(txtAliqIvaSpesa.Text) = 0 Then
                decPercSpese = 0
            Else
                decPercSpese = Convert.ToDecimal(txtAliqIvaSpesa.Text)
            End If

            ' The expense tax is amount × rate / 100. For example, 50 at 22 gives 11.
            decImporto = CDec((decImpSpese * decPercSpese) / 100)
            ' The amount and the tax use the document-total decimals from the parameters. The rate
            ' is always shown with 2 decimals.
            txtImportoSpese.Text = FormatNumber(decImpSpese, ModSQL_TabParametri.SQL_intNumDecTotDoc)
            txtAliqIvaSpesa.Text = FormatNumber(decPercSpese, 2)
            txtImpostaSpesa.Text = FormatNumber(decImporto, ModSQL_TabParametri.SQL_intNumDecTotDoc)
            ' Totals are recalculated before the instalments are rebuilt.
            CalcoloTotali()
            InserisciRateInCollection()
        End If
    End Sub

    ''' <summary>
    ''' Same calculation as the amount handler, run when the rate field is validated, so the tax is
    ''' refreshed whichever field the user edits last. A change to one handler must be copied to the
    ''' other.
    ''' </summary>
    Private Sub txtAliqIvaSpesa_Validated(sender As Object, e As EventArgs) Handles txtAliqIvaSpesa.Validated
        If bitAvviaFiltro = True Then
            Dim decImpSpese As Decimal
            Dim decPercSpese As Decimal
            Dim decImporto As Decimal
            If VerificaLunghezzaNulla.Len2(txtImportoSpese.Text) = 0 Then
                decImpSpese = 0
            Else
                decImpSpese = Convert.ToDecimal(txtImportoSpese.Text)
            End If
            If VerificaLunghezzaNulla.Len2(txtAliqIvaSpesa.Text) = 0 Then
                decPercSpese = 0
            Else
                decPercSpese = Convert.ToDecimal(txtAliqIvaSpesa.Text)
            End If
            decImporto = CDec((decImpSpese * decPercSpese) / 100)
            txtImportoSpese.Text = FormatNumber(decImpSpese, ModSQL_TabParametri.SQL_intNumDecTotDoc)
            txtAliqIvaSpesa.Text = FormatNumber(decPercSpese, 2)
            txtImpostaSpesa.Text = FormatNumber(decImporto, ModSQL_TabParametri.SQL_intNumDecTotDoc)
            CalcoloTotali()
            InserisciRateInCollection()
        End If
    End Sub

    ''' <summary>
    ''' Filters keystrokes in the grid's editing textbox, but only for the quantity, price and first
    ''' three discount columns. A rejected character is replaced by Chr(0). Allowed input is digits,
    ''' minus, backspace, copy, cut, paste, and one comma, with a typed dot turned into a comma.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Dim numcol As Integer = dgDettagli.CurrentCell.ColumnIndex

        '-- Only let the user enter Numerics
        ' (cr. 46 = "."; cr. 44 = ","; cr. 3 = CTRL_C; cr. 22 = CTRL_V)
        '  8=BKSP; 24 = CTRL+X
        If numcol = nCol_Quantità _
            Or numcol = ncol_PrzIvaEscl _
        Or numcol = ncol_PrzIvaIncl _
        Or numcol = nCol_Sconto1 _
        Or numcol = nCol_Sconto2 _
        Or numcol = nCol_Sconto3 _
        Then
            Dim txt As TextBox = DirectCast(sender, TextBox)
            AddHandler txt.KeyPress, New System.Windows.Forms.KeyPressEventHandler(AddressOf TextBox_KeyPress)

            Dim ch As Short = Asc(e.KeyChar)
            ' Below code 48 only the listed control and punctuation codes survive. Anything above
            ' 57 ('9') is rejected, so letters are blocked; for example 'a' (97) becomes 0.
            If ch < 48 And ch <> 24 And ch <> 8 And ch <> 44 And ch <> 45 And ch <> 46 And ch <> 3 And ch <> 22 Then
                ch = 0
            ElseIf ch > 57 Then
                ch = 0
            End If

            If e.KeyChar = "." Then ch = 44 '<-- It's a dot mapped onto a comma

            '-- Only allow one comma
            If ch = 44 And txt.Text.IndexOf(",") >= 0 Then ch = 0

            '-- Only allow one - at the beginning
            If ch = 45 And txt.Text.IndexOf("-") >= 0 Then ch = 0

            '-- Only test correct string from clipboard
            If ch = 22 AndAlso Not IsNumeric(My.Computer.Clipboard.GetText) Then ch = 0

            ' The possibly replaced character is written back to the event, so the textbox
            ' receives Chr(0) instead of a rejected key.
            e.KeyChar = Chr(ch)

            RemoveHandler txt.KeyPress, New System.Windows.Forms.KeyPressEventHandler(AddressOf TextBox_KeyPress)
        End If
    End Sub

    Private Sub btnAnteprimaStampa_Click(sender As Object, e As EventArgs) Handles btnAnteprimaStampa.Click
        ' Printing needs a saved document. An ID of 0 stops here with a message.
        Dim LngIDDoc As Integer = Convert.ToInt32(txtIDFattura.Text)
        If LngIDDoc = 0 Then
            MessageBoxAutoClose.Show("Registrare prima il documento!", "Attenzione")
            Exit Sub
        End If
        Try
            ' The stored taxable total is compared with the one on screen. A difference means
            ' unsaved edits, so the preview is refused. If the query itself fails, the exception
            ' is ignored and the preview still opens.
            Dim decTotDoc As Decimal = cl._sqlScalar_dec("Select TotaleImponibile from TabDocumenti WHERE IDDocumento = '" & LngIDDoc & "'")
            If decTotDoc <> Convert.ToDecimal(txtTotImponibile.Text) Then
                MessageBoxAutoClose.Show("Modificare prima il documento!", "Attenzione")
                Exit Sub
            End If

        Catch ex As Exception

        End Try

        AnteprimaStampaFattura(LngIDDoc)

    End Sub


    ''' <summary>
    ''' Builds the printout for the given document. Prices are printed VAT-inclusive or not
    ''' according to opzInsPrzIvato, and the current document type is passed. The page value starts
    ''' at 0. The print dialog is then shown modally.
    ''' </summary>
    Sub AnteprimaStampaFattura(ByVal intIDDoc As Integer)

        Dim intprimadipag As Integer = 0

        Dim bitStampaPrzIvati As Boolean

        bitStampaPrzIvati = opzInsPrzIvato.Checked

        Dim dlgStampaFatt As New StampaDoc

        dlgStampaFatt.StampaDocumento(intIDDoc, "", bitStampaPrzIvati, intprimadipag, intTipoDocumento, Nothing, True, 0)

        dlgStampaFatt.ShowDialog()

    End Sub


    Private Sub txtDescrArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtDescrArticolo.GotFocus
        ' Highlights the description field while it has focus; LostFocus restores white.
        VariabiliGlobali.YellowColor(txtDescrArticolo)
    End Sub

    Private Sub txtDescrArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtDescrArticolo.LostFocus
        VariabiliGlobali.WhiteColor(txtDescrArticolo)
    End Sub

    Private Sub btnApriDlgArticolo_Click(sender As Object, e As EventArgs) Handles btnApriDlgArticolo.Click
        ' Focus returns to the description field after the search pop-up opens.
        ApriDLgRicercaArticolo()
        txtDescrArticolo.Focus()
    End Sub

    Private Sub txtDescrArticolo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrArticolo.KeyDown

        ' Back clears the selected article and resets the prices to 0 and the quantity to 1. Down
        ' opens the search, filtered by the current text when there is any. Enter opens the search
        ' when no article is set; otherwise it records txtFocusSu and moves to the next control.
        ' Any other letter, digit or space key opens the search seeded with that key.
        Select Case e.KeyCode
            Case Keys.Back
                txtDescrArticolo.Text = Nothing
                txtIDArticolo.Text = Nothing
                txtDescrArticolo.Text = Nothing
                txtIDArticolo.Text = Nothing
                txtPrz4Dec.Text = 0
                txtPrezzo.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecPrz)
                txtPrezzoIvato.Text = FormatNumber(0, ModSQL_TabParametri.SQL_intNumDecPrz)
                txtQta.Text = "1"
            Case Keys.Down
                If VerificaLunghezzaNulla.Len2(txtDescrArticolo.Text) = 0 Then
                    ApriDLgRicercaArticolo()
                Else
                    ApriDLgRicercaArticolo(txtDescrArticolo.Text)
                End If

            Case Keys.Tab
                SelectNextControl(CType(sender, Control), True, True, True, True)
                Exit Sub

            Case Keys.Enter


                If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Or txtIDArticolo.Text = "0" Then
                    ApriDLgRicercaArticolo()
                Else

                    txtFocusSu.Text = "txtDescrArticolo"
                    SelectNextControl(CType(sender, Control), True, True, True, True)
                End If
            Case 96 To 105
                ' Keypad key codes 96–105 minus 48 give the character codes of '0'–'9'. For
                ' example, NumPad5 (101) becomes 53, which is '5'.
                ApriDLgRicercaArticolo(Convert.ToChar(e.KeyCode - 48))
            Case Else
                If TastoDiRicerca(e.KeyCode) Then
                    ' For letter keys the key code equals the uppercase character code, so
                    ' pressing 'a' seeds the search with "A".
                    ApriDLgRicercaArticolo(Convert.ToChar(e.KeyCode))
                End If
        End Select

    End Sub

    Public Sub ApriDLgRicercaArticolo(Optional ByVal strCarattere As String = Nothing)
        ' Only one article search can be open at a time. Further keystrokes are ignored while it
        ' is open, and the previous selection index is reset before a new one opens.
        If ModuloFormAperti.VerificaFormAperto("dlgArticoli") = False Then
            intElementoSel = 0
            VisualizzaFormDlgArticoli(strCarattere)
        End If
    End Sub

    Public Sub VisualizzaFormDlgArticoli(ByVal strCarattere As String)

        ' The pop-up is placed at the coordinates returned for the description field, has the same
        ' width and is 300 pixels high. It is shown without blocking, so the form stays usable.
        Dim LeftPos As String = Recuperacoordinate_Oggetto(txtDescrArticolo, "X")
        Dim lowPos As String = Recuperacoordinate_Oggetto(txtDescrArticolo, "Y")

        Dim intlarghezza As Integer = txtDescrArticolo.Width

        Dim dlgRicArticoli As New dlgArticoli With {
        .Owner = Me,
        .Location = New Point(LeftPos, lowPos),
        .ClientSize = New System.Drawing.Size(intlarghezza, 300)
        }
        dlgRicArticoli.txtCercaXDescr.Text = Trim(strCarattere)
        ' The caret goes after the seeded text, so further typing in the pop-up continues the
        ' search string.
        dlgRicArticoli.txtCercaXDescr.SelectionStart = dlgRicArticoli.txtCercaXDescr.Text.Length

        dlgRicArticoli.Visualizza(Me, intTipoDocumento, 1, Trim(txtDescrArticolo.Text), "Descrizione")

        dlgRicArticoli.Show()

    End Sub


    ''' <summary>
    ''' Loads the chosen article into the quick-entry fields: supplier price, VAT-inclusive price,
    ''' and warehouse. It does nothing while bitAvviaFiltro is False. Any error is swallowed,
    ''' leaving the fields as they were. The supplier box must hold an integer, because it is
    ''' converted before anything else.
    ''' </summary>
    Public Sub txtInserimentorapido(ByVal intIDArt As Integer)
        Dim prezzo As Decimal
        Dim prezzoiva As Decimal
        Try
            If bitAvviaFiltro = False Then Exit Sub
            Dim IDCIVA As Integer
            Dim intIDListino As Integer = 0

            intIDCliente = Convert.ToInt32(txtIDFornitore.Text)


            If VerificaLunghezzaNulla.Len2(txtDescrArticolo.Text) = 0 Then
                ' An empty description clears the article. Nothing assigned to an Integer is 0, so
                ' the ID box shows "0".
                intIDArt = Nothing
                txtIDArticolo.Text = CStr(intIDArt)
            Else
                txtIDArticolo.Text = CStr(intIDArt)
            End If


            Dim IVApred As Boolean = cl.sqlScalar_bit("SELECT SelezionataIVA FROM ANAGRAFICA WHERE IDAnagrafica = '" & intIDCliente & "'")

            ' The VAT code is either the supplier's default, when SelezionataIVA is set, or the
            ' code in the article's price list with ID 0. intIDListino is fixed at 0 in this
            ' method.
            If IVApred = True Then
                IDCIVA = SQL_IvaPredefinitaCliente(intIDCliente)
            Else
                IDCIVA = cl._sqlScalar_int("SELECT IDCodiceIva FROM TabListiniPrezzi WHERE IDArticolo = '" & intIDArt & "' AND IDListino ='" & intIDListino & "'", Nothing)
            End If

            Dim sql As String = " SELECT PrezzoFornitore, PrezzoFornitoreIvato, SoggDetrFiscale, PercDetrFiscale, Sc1Art, Sc2Art, Sc3Art " &
                " FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "'"

            Dim cmd As SqlCommand = cl._command_for_SqlDataReader(sql, Nothing, Nothing, 0)
            Using reader As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' ClassUltimoPrezzo turns the ARTICOLI row into unit prices. If no row is read, both
            ' prices stay 0. Without the supplier default, the VAT code it settles on replaces the
            ' price-list one.
            Do While reader.Read


                Dim UltimoPrezzo As New ClassUltimoPrezzo
                UltimoPrezzo.IntTipoDocumento = intTipoDocumento
                UltimoPrezzo.IntIDCliente = Convert.ToInt32(txtIDFornitore.Text)
                UltimoPrezzo.IntIDFornitore = Convert.ToInt32(txtIDFornitore.Text)
                UltimoPrezzo.IntIDArticolo = intIDArt
                UltimoPrezzo.BitIVAPredefinita = IVApred
                UltimoPrezzo.IntIDCIva = IDCIVA
                UltimoPrezzo.IntIDListino = intIDListino
                UltimoPrezzo.ValorizzaPrezzi(reader)
                prezzo = UltimoPrezzo.ValprzUnit
                prezzoiva = UltimoPrezzo.ValprzUnitIvato

                If IVApred = False Then
                    IDCIVA = UltimoPrezzo.IntIDCIva
                End If

            Loop
            End Using

            Dim L_intIDMagazzino As Integer = cl._sqlScalar_int("SELECT IDMagazzinoAssociato FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "'", Nothing)

            ' Comparing an Integer with Nothing tests for 0, so an article without an associated
            ' warehouse gets the default warehouse, or 1.
            If L_intIDMagazzino <> Nothing Then
                cmbMagazzino.SelectedValue = L_intIDMagazzino
            Else
                ' --- CORREZIONE MULTI-MAGAZZINO: magazzino predefinito dai parametri ---
                Dim intMagazzinoPredef As Integer = cl._sqlScalar_int("SELECT IDMagazzinoPredef FROM TAB_PARAMETRI", Nothing)
                If intMagazzinoPredef <> 0 Then
                    cmbMagazzino.SelectedValue = intMagazzinoPredef
                Else
                    cmbMagazzino.SelectedValue = 1
                End If
            End If


            txtPrz4Dec.Text = CStr(prezzo)
            txtPrezzo.Text = FormatNumber(prezzo, ModSQL_TabParametri.SQL_intNumDecPrz)
            txtPrezzoIvato.Text = FormatNumber(prezzoiva, ModSQL_TabParametri.SQL_intNumDecPrz)

        Catch ex As Exception


        End Try
    End Sub

    ''' <summary>
    ''' Moving the form closes an open search pop-up, since its position was computed from field
    ''' coordinates when it opened. Only one pop-up is closed per move: the articles search takes
    ''' precedence.
    ''' </summary>
    Private Sub Form_FattCaricoMagazzino_Move(sender As Object, e As EventArgs) Handles Me.Move
        If ModuloFormAperti.VerificaFormAperto("dlgArticoli") Then
            ChiusuraForm_PerNome("dlgArticoli")
        ElseIf ModuloFormAperti.VerificaFormAperto("dlgAnagrafica") Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If

    End Sub


    Private Sub txtNomInModifica_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNomInModifica.KeyDown
        ' Back clears the supplier and refilters with ID 0. Down opens the supplier search, seeded
        ' with the current text when there is any.
        Select Case e.KeyCode
            Case Keys.Back
                txtNomInModifica.Text = Nothing
                txtIDFornitore.Text = Nothing
                intIDFornitore = 0
                FiltraDatiFornitore(intIDFornitore)
            Case Keys.Down

                If VerificaLunghezzaNulla.Len2(txtNomInModifica.Text) = 0 Then
                    ApriDLgRicerca()
                Else
                    ApriDLgRicerca(txtNomInModifica.Text)
                End If

        End Select
    End Sub

    Private Sub txtNomInModifica_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNomInModifica.KeyPress
        ' Every typed character except backspace and space opens the supplier search seeded with
        ' that character; Enter opens it unseeded. Since ApriDLgRicerca does nothing while the
        ' pop-up is open, only the first keystroke opens it.
        If e.KeyChar <> Convert.ToChar(Keys.Back) AndAlso e.KeyChar <> Convert.ToChar(Keys.Space) Then
            If e.KeyChar = Convert.ToChar(Keys.Enter) Then
                ApriDLgRicerca()
            Else
                ApriDLgRicerca(e.KeyChar)
            End If
        End If
    End Sub

    Public Sub ApriDLgRicerca(Optional ByVal strCarattere As String = Nothing)
        ' Allows a single supplier search and resets the selection index before showing it.
        If ModuloFormAperti.VerificaFormAperto("dlgAnagrafica") = False Then
            intElementoSel = 0
            VisualizzaFormDlgAnagrafica(strCarattere)
        End If

    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicerca()
    End Sub


    ''' <summary>
    ''' Works like the article pop-up, anchored under the supplier name field. It is opened with
    ''' mode 2 and sorted by "Rag Sociale" before being shown without blocking.
    ''' </summary>
    Public Sub VisualizzaFormDlgAnagrafica(ByVal strCarattere As String)
        Dim dlgAnag As New dlgAnagrafica
        dlgAnag.txtCercaXRagSociale.Text = strCarattere & ""
        dlgAnag.txtCercaXRagSociale.SelectionStart = dlgAnag.txtCercaXRagSociale.Text.Length

        Dim LeftPos As String = Recuperacoordinate_Oggetto(txtNomInModifica, "X")
        Dim lowPos As String = Recuperacoordinate_Oggetto(txtNomInModifica, "Y")

        Dim intlarghezza As Integer = txtNomInModifica.Width

        dlgAnag.ClientSize = New System.Drawing.Size(intlarghezza, 300)

        dlgAnag.Owner = Me
        dlgAnag.Location = New Point(LeftPos, lowPos)

        dlgAnag.Visualizza(Me, intTipoDocumento, 2, "Rag Sociale")

        dlgAnag.Show()
    End Sub


    Private Sub txtNomInModifica_GotFocus(sender As Object, e As EventArgs) Handles txtNomInModifica.GotFocus
        VariabiliGlobali.YellowColor(txtNomInModifica)
    End Sub

    Private Sub txtNomInModifica_LostFocus(sender As Object, e As EventArgs) Handles txtNomInModifica.LostFocus
        VariabiliGlobali.WhiteColor(txtNomInModifica)


    End Sub


    Private Sub dgDettagli_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgDettagli.CellMouseDown
        Dim intfine As Integer = dgDettagli.RowCount

    End Sub

    Private Sub dgDettagli_MouseClick(sender As Object, e As MouseEventArgs) Handles dgDettagli.MouseClick
        ' On right-click only the cell under the pointer stays selected. The context menu is
        ' shown, its first item is labelled with the row's article type, and the other items are
        ' enabled according to that type.
        If e.Button = MouseButtons.Right Then

            sender.ClearSelection()
            Dim hti As DataGridView.HitTestInfo = sender.HitTest(e.X, e.Y)
            ' Clicks on headers return index -1 and are ignored, so the menu appears only over
            ' data cells.
            If hti.ColumnIndex <> -1 And hti.RowIndex <> -1 Then
                sender.Item(hti.ColumnIndex, hti.RowIndex).Selected = True

                Dim intIDArt As Integer = dgDettagli.Item("IDarticolo", hti.RowIndex).Value
                Dim inttipartic As Integer = dgDettagli.Item(nCol_IDTipologiaArt, hti.RowIndex).Value

                MenuDettagli.Show(MousePosition.X, MousePosition.Y)

                Dim strTipoArt As String
                ' Maps the stored article type to a label. For example, 2 is lots and expiry, 3 is
                ' serial numbers, and any value outside 0–5 falls to "Nota/Servizio".
                Select Case inttipartic
                    Case 0
                        strTipoArt = "Articolo con Magazzino"
                    Case 1
                        strTipoArt = "Articolo Assemblato"
                    Case 2
                        strTipoArt = "Articolo Con Lotti/Scadenze"
                    Case 3
                        strTipoArt = "Articolo con Numero Seriale"
                    Case 4
                        strTipoArt = "Articolo Taglie e Colori"
                    Case 5
                        strTipoArt = "Articolo/Servizio Senza Magazzino"
                    Case Else
                        strTipoArt = "Nota/Servizio"
                End Select
                MenuDettagli.Items(0).Text = strTipoArt

                If ModuloTaglieEColori = 0 Then
                    MenuDettagli.Items("MnuGiacenzaVarianti").Visible = False
                End If
                ' A row without an article disables all stock and article items. Otherwise variant
                ' stock is enabled only for type 4, and opening the article is disabled for types
                ' 2 and 3.
                If intIDArt = 0 Then
                    MenuDettagli.Items("MnuGiascenzaPerMagazzino").Enabled = False
                    MenuDettagli.Items("MnuGiacenzaVarianti").Enabled = False
                    MenuDettagli.Items("MnuApriArticolo").Enabled = False
                Else
                    MenuDettagli.Items("MnuGiascenzaPerMagazzino").Enabled = True
                    MenuDettagli.Items("MnuApriArticolo").Enabled = True
                    If inttipartic = 4 Then 'se articolo con giacenza a taglie/colori
                        MenuDettagli.Items("MnuGiacenzaVarianti").Enabled = True
                    Else
                        MenuDettagli.Items("MnuGiacenzaVarianti").Enabled = False
                    End If
                    If inttipartic = 2 Or inttipartic = 3 Then
                        MenuDettagli.Items("MnuApriArticolo").Enabled = False
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub MnuElimina_Click(sender As Object, e As EventArgs) Handles MnuElimina.Click

        EliminaRiga()
    End Sub

    Private Sub MnuGiascenzaPerMagazzino_Click(sender As Object, e As EventArgs) Handles MnuGiascenzaPerMagazzino.Click
        ' Uses the row of the current cell. Article IDs 0 and 99 do not open the per-warehouse
        ' stock view.
        Dim Intriga As Integer = dgDettagli.CurrentCell.RowIndex
        Dim intIDArt As Integer = dgDettagli.Item(nCol_IDarticolo, Intriga).Value

        If Not (intIDArt = 0 Or intIDArt = 99) Then
            visInfoDettArticolo(intIDArt, 0)
        End If

    End Sub
End Class
