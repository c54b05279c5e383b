Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Zen.Barcode
Imports Bukimedia.PrestaSharp.Factories
Imports ClosedXML.Excel
Imports System.Drawing.Imaging

Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the start and data command files in the exchange folder and returns True once they
    ''' are written under their final names. It returns False on missing configuration, a failed
    ''' payment command or any exception. The data file holds an optional header, one command per
    ''' grid row, an optional total discount, then the payment or cancel command and a closing
    ''' command.
    ''' </summary>
    Public Function EseguiComandiECR(ByVal TipoStampa As String, ByVal strNominativo As String, Optional ByVal intIDModPagamento As Integer = 0) As Boolean
        Dim strPath As String = Nothing
        Dim swStart As StreamWriter = Nothing, swDati As StreamWriter = Nothing
        Try
            ' With no activation code, the path selection form is shown and nothing is written.
            If _CodAttivazioneECR() Is Nothing Or Len2(_CodAttivazioneECR()) = 0 Then
                MessageBoxAutoClose.Show("Codice di Attivazione non inserito!", "Attenzione")
                My.Forms.SelPathFileERC.ShowDialog()
                Return False
            End If

            Dim datiPagamento As DatiPagamentoECR = Nothing
            Dim strTotRiga As String, strPrezzo As String, strDescrizione As String
            Dim decPrezzoUnit As Decimal, decScontoTot As Decimal, decAliqIva As Decimal, decContante As Decimal
            Dim intReparto As Integer
            Dim strPorta As String, strFileStart As String, strFileDati As String, strFileStartTxt As String, strFileDatiTxt As String

            ' Payment settings are checked before any file is touched, so a bad payment mode
            ' leaves the exchange folder unchanged.
            If TipoStampaRichiedePagamentoECR(TipoStampa) Then
                Dim strMsgErrore As String = Nothing
                If Not TryRicavaDatiPagamentoECR(intIDModPagamento, datiPagamento, strMsgErrore) Then
                    MessageBox.Show(strMsgErrore, "Pagamento non configurato per ECR", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                ' For payment modes that do not use the amount tendered, cash and change are
                ' zeroed; the payment step later reads txtContante, so it sees 0.
                If Not datiPagamento.UsaImportoVersato Then
                    txtContante.Text = FormatNumber(0, SQL_intNumDecTotDoc())
                    txtResto.Text = FormatNumber(0, SQL_intNumDecTotDoc())
                End If
            End If

            strPorta = Trim(_PortaCOM_ECR())
            ' The final file names end in the COM port setting: port "1" gives SR_START.001 and
            ' SR_DATI.001.
            strFileStart = "\SR_START.00" & strPorta
            strFileDati = "\SR_DATI.00" & strPorta
            strFileStartTxt = "\SR_START.TXT"
            strFileDatiTxt = "\SR_DATI.TXT"

            If _PathFileScambioECR() Is Nothing Or Len2(_PathFileScambioECR()) = 0 Then
                MessageBoxAutoClose.Show("impostare percorso salvataggio file scontrino", "Attenzione")
                My.Forms.SelPathFileERC.ShowDialog()
                Return False
            Else
                strPath = _PathFileScambioECR()
                ' Old port-suffixed files are deleted first because the renames at the end fail if
                ' the target name already exists.
                If File.Exists(strPath & strFileStart) Then
                    My.Computer.FileSystem.DeleteFile(strPath & strFileStart)
                End If
                If File.Exists(strPath & strFileDati) Then
                    My.Computer.FileSystem.DeleteFile(strPath & strFileDati)
                End If

                ' Both files are written under .TXT names and renamed only after being closed, so
                ' the port-suffixed names appear only when writing is finished.
                swStart = New StreamWriter(strPath & strFileStartTxt)
                swDati = New StreamWriter(strPath & strFileDatiTxt)
                Dim intIDCodIva As Integer
                Dim strCodAttivazione As String = Trim(_CodAttivazioneECR())
                swStart.WriteLine(strCodAttivazione)
                swStart.Close()

                Dim decSconto1 As Decimal, decSconto2 As Decimal, decSconto3 As Decimal, decSconto4 As Decimal, decSconto5 As Decimal
                Dim decImportoScontato As Decimal, decTotRiga As Decimal, decImposta As Decimal
                Dim intI As Integer

                ' Header commands depend on the print type; print types not listed here write no
                ' header.
                Select Case TipoStampa
                    Case "ScontrinoParlante"
                        Dim strCFPivaParlante As String = "C.F. / P.IVA " & _CF_PivaScontrinoParlante
                        swDati.WriteLine("PRNT,:" & strNominativo & ";")
                        swDati.WriteLine("PRNT,:" & strCFPivaParlante & ";")
                        _CF_PivaScontrinoParlante = Nothing
                    Case "Fattura"
                        strNominativo = Trim(txtRagSoc_D.Text)
                        Dim strIndirizzo As String = Trim(txtIndirizzo_D.Text)
                        Dim strCittà As String = Trim(txtCittà_D.Text)
                        Dim strCap As String = Trim(txtCap_D.Text)
                        Dim strCFPIvaCliente As String = Trim(txtCF_D.Text) & " " & Trim(txtPIVA_D.Text)
                        Dim strNumDoc As String = Trim(txtNumDoc.Text) & Trim(cmbNr2.Text)
                        strIndirizzo = "<" & strIndirizzo & " " & strCittà & ","
                        strCap = "=" & strCap & ","
                        strCFPIvaCliente = ">" & strCFPIvaCliente & ","
                        ' Invoice header fields are joined with commas and tagged by prefix: "<"
                        ' for address and city, "=" for postal code, ">" for tax codes, and "N"
                        ' for document number plus suffix.
                        swDati.WriteLine("OPFS,:" & strNominativo & "," & strIndirizzo & strCap & strCFPIvaCliente & "N" & strNumDoc & ";")
                    Case "CancellaInputECR"
                        swDati.WriteLine("CLEA;")
                    Case "ChiusuraFiscGiornaliera"
                        swDati.WriteLine("ZKEY;")
                        swDati.WriteLine("FUNC,N1;")
                    Case "ApriCassettoECR"
                        swDati.WriteLine("OPEN;")
                    Case "InputECR_ChiaveReg"
                        swDati.WriteLine("REGK;")
                End Select

                ' Every grid row becomes either a PLUD item command, followed by PRNT lines for
                ' long descriptions, or a COST command when its total is negative.
                intI = 0
                Do While intI <> dgDettagli.RowCount
                    ' Commas in the description become dots because commas separate the fields of
                    ' each command line.
                    strDescrizione = dgDettagli(nCol_Descrizione, intI).Value.Replace(",", ".")
                    Dim sngQta As Single = CSng(dgDettagli(nCol_Quantità, intI).Value)
                    decPrezzoUnit = CDec(dgDettagli(nCol_PrzUnit4dec, intI).Value)
                    decSconto1 = CDec(dgDettagli(nCol_Sconto1, intI).Value)
                    decSconto2 = CDec(dgDettagli(nCol_Sconto2, intI).Value)
                    decSconto3 = CDec(dgDettagli(nCol_Sconto3, intI).Value)
                    decSconto4 = CDec(dgDettagli(nCol_Sconto4, intI).Value)
                    decSconto5 = CDec(dgDettagli(nCol_Sconto5, intI).Value)
                    ' The price is discounted with quantity 1, so this is a per-unit amount; the
                    ' quantity is sent separately in the Q field.
                    decImportoScontato = CalcImportXQtaESconti(decPrezzoUnit, 1, decSconto1, decSconto2, decSconto3, decSconto4, decSconto5)
                    intIDCodIva = CInt(dgDettagli(nCol_IDCodIva, intI).Value)
                    Dim intIDArticolo As Integer = CInt(dgDettagli(nCol_IDarticolo, intI).Value)
                    intReparto = Convert.ToInt32(dgDettagli(ncol_NumReparto, intI).Value)
                    decAliqIva = SQL_RicavaAliqIva(intIDCodIva)
                    decImposta = CalcImpostaRiga(intIDCodIva, decImportoScontato)
                    decTotRiga = CalcImportoTotaleRiga(decImportoScontato, decImposta)
                    ' The line total is rounded to two decimals by formatting with N2 and parsing
                    ' back: 3.456 becomes 3.46.
                    decTotRiga = CDec(String.Format("{0:N2}", decTotRiga))
                    strTotRiga = Convert.ToString(decTotRiga)

                    Dim strReso As String
                    ' Returned items get ",R" appended to the end of their PLUD command.
                    If CBool(dgDettagli(ncol_reso, intI).Value) Then
                        strReso = ",R"
                    Else
                        strReso = Nothing
                    End If

                    ' DITRON gets the price with a dot as decimal separator, so "12,50" becomes
                    ' "12.50". Other models get the digits with the comma removed, so "12,50"
                    ' becomes "1250".
                    If _LeggiModelloECR() = "DITRON" Then
                        strPrezzo = strTotRiga.ToString().Replace(",", ".")
                    Else
                        strPrezzo = EliminaVirgolaDalPrezzo(strTotRiga)
                    End If

                    ' The quantity always uses a dot: 1,5 is sent as "1.5".
                    Dim strQta As String = Convert.ToString(sngQta)
                    strQta = strQta.ToString().Replace(",", ".")

                    If _LeggiModelloECR() = "DITRON" Or _LeggiModelloECR() = "OLIVETTI" Then
                        If CDbl(strPrezzo) < 0 Then
                            ' A negative total is sent as a COST amount with the minus sign
                            ' removed.
                            swDati.WriteLine("COST, V" & strPrezzo.Replace("-", "") & " ;")
                        Else
                            Dim strDescrRiga As String
                            ' Only 28 description characters fit in the PLUD command. The rest is
                            ' printed in 28-character PRNT chunks: 70 characters give PLUD with
                            ' 28, then PRNT 28, then PRNT 14.
                            If strDescrizione.Length > 28 Then
                                strDescrRiga = strDescrizione.Substring(0, 28)
                            Else
                                strDescrRiga = strDescrizione
                            End If
                            swDati.WriteLine("PLUD,C1,N" & CStr(intReparto) & ",P" & strPrezzo & ",Q" & strQta & ",:" & strDescrRiga & ",Z2" & strReso & ";")
                            If strDescrizione.Length > 28 Then
                                Dim strDescrResto As String = strDescrizione.Substring(28)
                                Do While strDescrResto.Length > 28
                                    Dim strParte As String = strDescrResto.Substring(0, 28)
                                    swDati.WriteLine("PRNT,:" & strParte & ";")
                                    strDescrResto = strDescrResto.Substring(28)
                                Loop
                                If strDescrResto.Length > 0 Then
                                    swDati.WriteLine("PRNT,:" & strDescrResto & ";")
                                End If
                            End If
                        End If
                    ElseIf CDbl(strPrezzo) < 0 Then
                        swDati.WriteLine("COST, V" & strPrezzo.Replace("-", "") & " ;")
                    Else
                        decAliqIva = CDec(FormatNumber(decAliqIva, 0))
                        Dim strDescrRiga As String
                        If strDescrizione.Length > 28 Then
                            strDescrRiga = strDescrizione.Substring(0, 28)
                        Else
                            strDescrRiga = strDescrizione
                        End If
                        swDati.WriteLine("PLUD,C1,N" & CStr(intReparto) & ",P" & strPrezzo & ",Q" & strQta & ",:" & strDescrRiga & ",I" & CStr(decAliqIva) & ".00 " & strReso & ";")
                        If strDescrizione.Length > 28 Then
                            Dim strDescrResto As String = strDescrizione.Substring(28)
                            Do While strDescrResto.Length > 28
                                Dim strParte As String = strDescrResto.Substring(0, 28)
                                swDati.WriteLine("PRNT,:" & strParte & ";")
                                strDescrResto = strDescrResto.Substring(28)
                            Loop
                            If strDescrResto.Length > 0 Then
                                swDati.WriteLine("PRNT,:" & strDescrResto & ";")
                            End If
                        End If
                    End If
                    intI = intI + 1
                Loop

                ' An empty total discount label counts as no discount.
                If Len2(lblScontoTot.Text) = 0 Then
                    decScontoTot = 0
                Else
                    decScontoTot = CDec(lblScontoTot.Text)
                End If

                ' Only a positive total discount is written, as a DOST percentage with two
                ' decimals and a dot separator.
                If decScontoTot <> 0 And decScontoTot > 0 Then
                    decScontoTot = CDec(String.Format("{0:N2}", decScontoTot))
                    Dim strSconto As String = Convert.ToString(decScontoTot)
                    strSconto = String.Format("{0:N2}", strSconto)
                    strSconto = strSconto.ToString().Replace(",", ".")
                    swDati.WriteLine("DOST,%" & strSconto & ";")
                End If

                EliminaVirgolaDalPrezzo(txtSaldato.Text)

                ' Cancelling writes FUNC,N25 after the item lines and no payment command.
                If TipoStampa = "AnnullaScontrino" Then
                    swDati.WriteLine("FUNC,N25;")
                    MessageBoxAutoClose.Show("Scontrino annullato!", "Attenzione")
                ElseIf TipoStampaRichiedePagamentoECR(TipoStampa) Then
                    If Len2(txtContante.Text) = 0 Then
                        decContante = 0
                    Else
                        decContante = Convert.ToDecimal(txtContante.Text)
                    End If
                    Dim strMsgErrPagamento As String = Nothing
                    ' The payment command comes from the configured payment mode and the cash
                    ' tendered. An empty result closes the data file and returns False before the
                    ' renames, so both files stay under their .TXT names.
                    Dim strComandoPagamento As String = CreaComandoPagamentoECR(datiPagamento, decContante, strMsgErrPagamento)
                    If Len2(strComandoPagamento) = 0 Then
                        swDati.Close()
                        MessageBox.Show(strMsgErrPagamento, "Errore comando pagamento ECR", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return False
                    End If
                    swDati.WriteLine(strComandoPagamento)
                End If

                ' Invoices close with CLFS and ScontrinoParlante receipts with FUNC,N39; other
                ' print types add no closing command.
                If TipoStampa = "Fattura" Then
                    swDati.WriteLine("CLFS;")
                ElseIf TipoStampa = "ScontrinoParlante" Then
                    swDati.WriteLine("FUNC,N39;")
                End If
                swDati.Close()
            End If

            ' Renaming turns SR_START.TXT into SR_START.00 plus the port, in the same folder.
            If File.Exists(strPath & strFileStartTxt) Then
                strFileStart = Replace(strFileStart, "\", "")
                Dim strFileStartOrig As String = strPath & strFileStartTxt
                My.Computer.FileSystem.RenameFile(strFileStartOrig, strFileStart)
            End If

            If File.Exists(strPath & strFileDatiTxt) Then
                ' A copy of the data file is kept as SR_DATI_TEST.TXT, replacing the previous
                ' copy, before the data file is renamed.
                If File.Exists(strPath & "\SR_DATI_TEST.TXT") Then
                    My.Computer.FileSystem.DeleteFile(strPath & "\SR_DATI_TEST.TXT")
                End If
                My.Computer.FileSystem.CopyFile(strPath & strFileDatiTxt, strPath & "\SR_DATI_TEST.TXT")
                strFileDati = Replace(strFileDati, "\", "")
                Dim strFileDatiOrig As String = strPath & strFileDatiTxt
                My.Computer.FileSystem.RenameFile(strFileDatiOrig, strFileDati)
            End If

            Return True
        Catch ex As Exception
            If swStart IsNot Nothing Then swStart.Dispose()
            If swDati IsNot Nothing Then swDati.Dispose()
            MessageBox.Show("Errore durante la generazione dei file per il registratore di cassa." & vbCrLf &
                            "Verificare il percorso di scambio e la configurazione RTSWPOS1." & vbCrLf &
                            "Dettaglio errore: " & ex.Message,
                            "Errore stampa scontrino", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Splits the text on commas and joins the first piece with the last, so "12,50" gives "1250".
    ''' This is how non-DITRON prices are sent in whole cents.
    ''' </summary>
    Public Function EliminaVirgolaDalPrezzo(ByVal strPrezzo As String) As String
        Dim x As String()
        x = strPrezzo.Split(New Char() {","c})
        Dim item As String
        Dim parsed As String = ""
        Dim result As String = Nothing
        Dim intI As Integer = 0

        For Each item In x
            If intI = 0 Then
                parsed = item
                result = item
            Else
                result = parsed & item
            End If
            intI = intI + 1
        Next

        Return result
    End Function

    Private Sub btnUp_Click(sender As System.Object, e As System.EventArgs) Handles btnUp.Click
        _up()
    End Sub

    ''' <summary>
    ''' Moves the selection one row up in the same column and does nothing on the first row or an
    ''' empty grid.
    ''' </summary>
    Private Sub _up()
        If dgDettagli.RowCount() <> 0 Then
            Dim dgCella As DataGridViewCell = dgDettagli.CurrentCell
            Dim Row As Integer = dgCella.RowIndex
            Dim col As Integer = dgCella.ColumnIndex

            If Row <> 0 Then
                Row = Row - 1
                dgDettagli.CurrentCell = dgDettagli(col, Row)
            End If
        End If
        ' Focus returns to the barcode box unless typing in the grid is enabled, so the next scan
        ' goes to the barcode box.
        If chkAbilitaScritturaInDg.Checked = False Then
            txtBarcode.Focus()
        End If
    End Sub

    Private Sub btnDown_Click(sender As System.Object, e As System.EventArgs) Handles btnDown.Click
        _down()
    End Sub
    ''' <summary>
    ''' Moves the selection one row down in the same column. With zero or one rows nothing moves,
    ''' and the last row is never passed.
    ''' </summary>
    Private Sub _down()
        Dim intLastRowDG As Integer = dgDettagli.RowCount() - 1
        If Not (intLastRowDG = 0 Or intLastRowDG = -1) Then
            Dim dgCella As DataGridViewCell = dgDettagli.CurrentCell
            Dim Row As Integer = dgCella.RowIndex
            Dim col As Integer = dgCella.ColumnIndex
            If Row <> intLastRowDG Then
                Row = Row + 1
                dgDettagli.CurrentCell = dgDettagli(col, Row)
            End If
        End If
        If chkAbilitaScritturaInDg.Checked = False Then
            txtBarcode.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Filters keys typed for the quantity display: a key stays only if it is a digit or one of the
    ''' codes 24 and 8. Any other key is changed to Chr(0).
    ''' </summary>
    Private Sub txtDisplay_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtDisplay.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        ' Keys below "0" that are not in the allowed set are cleared. Keys above "9" are cleared
        ' by the inner test.
        If KeyAscii < 48 And KeyAscii <> 24 And KeyAscii <> 8 And e.KeyChar <> "." And e.KeyChar <> "," And e.KeyChar <> "€" Then
            KeyAscii = 0
        Else
            If KeyAscii > 57 Then
                KeyAscii = 0
            End If
        End If

        ' A dot is turned into a comma, so "1.5" typed on the keypad reads "1,5".
        If e.KeyChar = "." Then
            KeyAscii = 44
        End If
        ' The "*" key is itself cleared by the filter above but first applies the displayed number
        ' as the quantity: typing 3 then "*" sets the current line to 3.
        If e.KeyChar = "*" Then
            CalcolaQtaInserita()
        End If
        ' A second comma is refused once the display already holds one after its first character.
        If KeyAscii = 44 And txtDisplay.Text.IndexOf(",") > 0 Then
            KeyAscii = 0
        End If

        e.KeyChar = Chr(KeyAscii)

    End Sub

    ''' <summary>
    ''' True when the trimmed display text contains a lowercase "x".
    ''' </summary>
    Public Function VerificaCarattereXInserito()
        If Trim(txtDisplay.Text).Contains("x") Then
            VerificaCarattereXInserito = True
        Else
            VerificaCarattereXInserito = False
        End If
    End Function

    ''' <summary>
    ''' Applies the number on the display as the quantity of the current grid line, then
    ''' recalculates that line and refreshes the display. It does nothing with an empty grid or an
    ''' empty display.
    ''' </summary>
    Public Sub CalcolaQtaInserita()
        Try
            If dgDettagli.RowCount = 0 Then Exit Sub
            If Len2(txtDisplay.Text) = 0 Then Exit Sub
            ModificaQta = True
            Dim inRow As Integer, _qta As Single
            inRow = dgDettagli.CurrentCell.RowIndex

            ' The parse follows the current culture, so with a comma separator "1,5" gives 1.5.
            ' Text that does not parse goes to the catch, which clears the display.
            _qta = Convert.ToSingle(txtDisplay.Text)
            dgDettagli.Item(nCol_Quantità, inRow).Value = _qta
            Dim _prezzoUnitario As Decimal = CType(dgDettagli.Item(nCol_PrzUnit4dec, inRow).Value, Decimal)
            ' Line totals are recalculated only after the new quantity is stored in the cell.
            CalcoliInDettagli(inRow)
            ScriviDescrizioneDisplay(inRow)
            selezionaDisplay()
        Catch ex As Exception
            MessageBoxAutoClose.Show("Caratteri digitati non validi!", "Attenzione")
            txtDisplay.Text = Nothing
            txtDisplay.Focus()
        End Try
    End Sub

    ''' <summary>
    ''' Routes an item being added to the sale by the type stored for it. Lot items go to lot
    ''' selection or automatic lot picking, serial items to serial selection and size variants to
    ''' the size movement form. Other items go straight to a grid line, either new or merged with an
    ''' existing one. Any exception shows a message and the cursor is always reset.
    ''' </summary>
    Public Sub VerificaTipologiaArt(intIDArt As Integer, intIDMagazzino As Integer, QtaInsArticolo As Single, bitPrzManualePulsanti As Boolean, ValprzImponManPulsanti As Decimal)
        Try
            Dim intIDTipologiaArt As Integer = 0
            Dim dtDataMovScontrino As Date? = Nothing
            Dim dtDataScaricoPeso As Date? = Nothing
            If intIDArt = 0 Then
                MessageBoxAutoClose.Show("Inserire l'Articolo correttamente!", "Attenzione")
                Exit Sub
            End If

            ' The item is skipped without a message when the USB backup service is active, its
            ' drive is present and the item's colBACK flag is set.
            If VariabiliGlobali.clUSB.USB_Serv_Backup_Active = True AndAlso VariabiliGlobali.clUSB.USB_Drive_Backup_IsGone() = False AndAlso VariabiliGlobali.cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI WHERE IDArticolo = " & intIDArt) Then
                Exit Sub
            End If

            intIDTipologiaArt = SQL_RicavaIDTipologiaArticolo(intIDArt)

            If intIDTipologiaArt = 2 Then 'Articolo Lotto

                ' With no lot available the user may open the stock loading form, but the item is
                ' never added in this call.
                If VerifcaEsistenzaLottiDisponibili(intIDArt) = False Then

                    If MessageBox.Show("Nessun Lotto disponibile per questo articolo. " & vbCrLf & "Si desidera caricare un nuovo lotto?" & vbCrLf & vbCrLf & "(Scegliere 'NO' per uscire)",
                                       "Attenzione: Lotto/seriale non disponibile:", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then

                        AperturaForm.visCarico(Me, Convert.ToInt32(intIDArt), 0, Convert.ToInt32(SQL_RecuperaIDFornitoreInTabArticoli(intIDArt)))
                    End If
                    Exit Sub
                End If

                ' Without the setting that proposes the lot with the nearest expiry, the user
                ' picks lots in a form. Otherwise lots are taken automatically after a stock
                ' check.
                If verificaProponiLottoConScadImmed() = False Then
                    AperturaForm.visCaricaSerialiLotto(Me, intIDArt, intIDTipologiaArt, intTipoDocumento, intIDMagazzino, QtaInsArticolo, intIDFattura)
                Else
                    ' When stock is below the requested quantity, Yes continues with the available
                    ' quantity, No opens stock loading and exits, and Cancel exits.
                    If SQL_RicavaGiacenzaArticoloPerTipologiaArt(intIDArt, intIDMagazzino, intIDTipologiaArt, Nothing, Nothing, Nothing, dtDataMovScontrino, dtDataScaricoPeso, 0, 0) < QtaInsArticolo Then
                        Dim msgResp As DialogResult = MessageBox.Show("Attenzione la quantità inserita è superiore alla giacenza, " & vbCrLf &
                                                        "verrà inserita la quantità disponibile in magazzino. " & vbCrLf & vbCrLf &
                                                        "Selezionare " & vbCrLf &
                                                        "SI -> Continua" & vbCrLf &
                                                        "NO -> Carica lotti in magazzino " & vbCrLf &
                                                        "ANNULLA -> Annulla l'operazione",
                                                        My.Application.Info.Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                        If msgResp = DialogResult.Cancel Then
                            Exit Sub
                        ElseIf msgResp = DialogResult.No Then
                            AperturaForm.visCarico(Me, Convert.ToInt32(intIDArt), 0, Convert.ToInt32(SQL_RecuperaIDFornitoreInTabArticoli(intIDArt)))
                            Exit Sub
                        End If
                    End If

                    InserisciLottiConScadImmediata(intIDArt, intIDTipologiaArt, QtaInsArticolo, intIDMagazzino)
                End If

            ElseIf intIDTipologiaArt = 3 Then 'Articolo Seriale 
                ' Serial items are always requested one at a time, whatever quantity was entered.
                AperturaForm.visCaricaSerialiLotto(Me, intIDArt, intIDTipologiaArt, intTipoDocumento, intIDMagazzino, 1, intIDFattura)

            ElseIf intIDTipologiaArt = 4 Then  'Articolo Varianti

                Dim strDescrizioneArt As String = ""
                Dim intIDTaglia As Integer = 0
                Dim _qtaDisponibile As Single = 0

                ' Size variants need a size type on the item; its IDTaglia is read from the
                ' ARTICOLI table.
                intIDTaglia = cl._sqlScalar_int("SELECT IDTaglia FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)
                strDescrizioneArt = cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI WHERE IDArticolo = " & intIDArt)
                _qtaDisponibile = cl._sqlScalar_snl("SELECT QtàDisponibile FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)


                If intIDTaglia = 0 Then
                    MessageBoxAutoClose.Show("Selezionare una tipologia di taglia!", "Attenzione")

                    With New DlgTaglie()
                        .Owner = Me
                        .intIDarticolo = intIDArt
                        .Text = My.Application.Info.Title & " - Elenco Taglie"
                        .ShowDialog()
                    End With
                End If

                ' IDTaglia is read again because the size dialog may have stored one; if it is
                ' still 0 the item is not added.
                intIDTaglia = cl._sqlScalar_int("SELECT IDTaglia FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)

                If intIDTaglia = 0 Then
                    Exit Sub
                End If

                ' The chosen size type must have sizes attached. The dialog opens filtered to that
                ' type with add, delete and OK disabled, then the check is repeated.
                If VerificaTaglieInseritePerTipologiaTaglie(intIDTaglia) = False Then
                    MessageBoxAutoClose.Show("Associare le taglie per la tipologia scelta", "Attenzione")
                    With New DlgTaglie()
                        .Owner = Me
                        .intIDarticolo = intIDArt
                        .strCOndizWhere = "WHERE IDTaglia = " & intIDTaglia
                        .Text = My.Application.Info.Title & " - Elenco Taglie"
                        .btnNuovo.Visible = False
                        .btnDel.Enabled = False
                        .btnOK.Visible = False
                        .ShowDialog()
                    End With
                End If

                If VerificaTaglieInseritePerTipologiaTaglie(intIDTaglia) = False Then
                    Exit Sub
                End If

                ' The available quantity is passed to the movement form as an Integer through
                ' CInt.
                AperturaForm.visMOvimArtTAglieEColori(Me, strDescrizioneArt, intIDTaglia, intIDArt, intIDMagazzino, CInt(_qtaDisponibile), "Scarico", intTipoDocumento)
                Exit Sub
            ElseIf intIDTipologiaArt = 5 Then
                If dgDettagli.RowCount = 0 Then
                    InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, bitPrzManualePulsanti, ValprzImponManPulsanti, Nothing, dtDataMovScontrino, 0, 0, Nothing, Nothing, 0, "", dtDataScaricoPeso, 0)
                Else
                    ' When the setting to increase quantities in documents is on, the item is
                    ' merged into a matching line, with its quantity as entered (2.5 stays 2.5).
                    If verificaIncremQtaNeiDoc() = True Then
                        VerificaArticoloInDatagrid(intIDArt, QtaInsArticolo, intIDMagazzino, bitPrzManualePulsanti, ValprzImponManPulsanti, 0, "")
                    Else
                        InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, bitPrzManualePulsanti, ValprzImponManPulsanti, Nothing, dtDataMovScontrino, 0, 0, Nothing, Nothing, 0, "", dtDataScaricoPeso, 0)
                    End If
                End If
            Else
                ' For the remaining types, the item's supplier ID and last supplier are read and
                ' stored with the new line.
                Dim intIDFornitore As Integer = 0, strUltFornit As String = ""

                intIDFornitore = cl._sqlScalar_int("SELECT IDAnagraficaFornitore FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)
                strUltFornit = cl.sqlScalar_str("SELECT UltimoFornitore FROM ARTICOLI WHERE IDArticolo = " & intIDArt).ToString()

                If dgDettagli.RowCount = 0 Then
                    InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, bitPrzManualePulsanti, ValprzImponManPulsanti, Nothing, dtDataMovScontrino, 0, 0, Nothing, Nothing, intIDFornitore, strUltFornit, dtDataScaricoPeso, 0)
                Else
                    ' Returned items always start a new line, so they are never merged into a sold
                    ' line of the same item.
                    If bitArticoloReso = True Then
                        InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, bitPrzManualePulsanti, ValprzImponManPulsanti, Nothing, dtDataMovScontrino, 0, 0, Nothing, Nothing, intIDFornitore, strUltFornit, dtDataScaricoPeso, 0)
                    ElseIf bitmodificaInRiga = False Then

                        If verificaIncremQtaNeiDoc() = True Then
                            VerificaArticoloInDatagrid(intIDArt, QtaInsArticolo, intIDMagazzino, bitPrzManualePulsanti, ValprzImponManPulsanti, intIDFornitore, strUltFornit)
                        Else
                            InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, bitPrzManualePulsanti, ValprzImponManPulsanti, Nothing, dtDataMovScontrino, 0, 0, Nothing, Nothing, intIDFornitore, strUltFornit, dtDataScaricoPeso, 0)
                        End If
                    Else
                        InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, bitPrzManualePulsanti, ValprzImponManPulsanti, Nothing, dtDataMovScontrino, 0, 0, Nothing, Nothing, intIDFornitore, strUltFornit, dtDataScaricoPeso, 0)
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante la verifica della tipologia articolo." & vbCrLf & ex.Message,
                            "Verifica tipologia articolo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' The cursor is reset here so it is restored even after an error or an early Exit Sub.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#Region "Gestioni varianti e matrice lotti"


    ''' <summary>
    ''' True when the first table returned for the item has at least one row; VerificaTipologiaArt
    ''' uses this to decide whether a lot item can be sold.
    ''' </summary>
    Public Function VerifcaEsistenzaLottiDisponibili(intIDArt As Integer) As Boolean
        If DSLOttiSerialiRaggr(intIDArt, "", False, "", "", Nothing, 2, 0, False, 1).Tables(0).Rows.Count = 0 Then
            Return False
        Else
            Return True
        End If
    End Function

#End Region


End Class
