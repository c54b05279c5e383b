Imports System.Globalization

Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Adds a scanned or picked item with no serial/lot. If the grid already has a row for the same
    ''' article and warehouse that is not a return row, that row's quantity grows. Otherwise a new
    ''' row is inserted, carrying the manual price and supplier reference passed in.
    ''' </summary>
    Public Sub VerificaArticoloInDatagrid(intIDArt As Int32, qtaDaInserire As Decimal, intIDMag As Int32, bitPrzManualePulsanti As Boolean, ValprzImponManPulsanti As Decimal, ValintIDFornRif As Int32, ValstrFornRif As String)
        ' The checkbox state is read from stored settings under the given names, not from a
        ' control on this form.
        Dim bitInsValoriNellaCella As Boolean = _VisStatoCheckBox("chkInsValoriInCella", "selezionaArt") 'se false potrebbero avere prezzi modificati rispetto al listino

        Dim Qta As Decimal 'quantità
        Dim intRigaVerif As Integer = 0
        Dim intTrovatoArt As Int32 = 0
        Dim intTrovatoMagaz As Int32 = 0
        Dim PrezzoImp As Decimal
        Dim PrezzoIva As Decimal
        Dim Sc1 As Decimal
        Dim Sc2 As Decimal
        Dim Sc3 As Decimal
        Dim bitrigaReso As Boolean

        'riga dell'articolo nel datagrid
        If Me.dgDettagli.RowCount = 0 Then
            InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, bitPrzManualePulsanti, ValprzImponManPulsanti, Nothing, Nothing, 0, 0, Nothing, Nothing, ValintIDFornRif, ValstrFornRif, Nothing, 0)
            selezionaDisplay()
            Exit Sub
        End If
        intRigaVerif = RilevaNumRigaArtIns(intIDArt, intIDMag)

        ' RilevaNumRigaArtIns returns 0 when nothing matches, so the values read here may belong
        ' to an unrelated row 0. The comparison below is what decides between merging and
        ' inserting.
        intTrovatoArt = Me.dgDettagli.Item(nCol_IDarticolo, intRigaVerif).Value
        intTrovatoMagaz = Me.dgDettagli.Item("colIDMagazzino", intRigaVerif).Value
        PrezzoImp = Me.dgDettagli.Item(nCol_PrzUnit4dec, intRigaVerif).Value
        PrezzoIva = Me.dgDettagli.Item(ncol_PrzIvaIncl, intRigaVerif).Value
        Sc1 = Me.dgDettagli.Item(nCol_Sconto1, intRigaVerif).Value
        Sc2 = Me.dgDettagli.Item(nCol_Sconto2, intRigaVerif).Value
        Sc3 = Me.dgDettagli.Item(nCol_Sconto3, intRigaVerif).Value
        bitrigaReso = Me.dgDettagli.Item(ncol_reso, intRigaVerif).Value

        ' A row flagged in the return column never absorbs new quantity, so returned and sold
        ' goods of one article stay on separate rows.
        If intIDArt = intTrovatoArt And intIDMag = intTrovatoMagaz And bitrigaReso = False Then
            'se è già inserito incrementa solo la quantità
            'leggi quantità presente ed incrementa valore
            Qta = Me.dgDettagli.Item(nCol_Quantità, intRigaVerif).Value
            Qta = Qta + qtaDaInserire
            'aggiorna valori datagrid
            Me.dgDettagli.Item(nCol_Quantità, intRigaVerif).Value = Qta
            ' A merged row is always marked to unload stock again, whatever its earlier flag.
            Me.dgDettagli.Item(nCol_ScaricaMagazzino, intRigaVerif).Value = True

            'se chk inserimento valori in cell = false potrebbero avere prezzi modificati rispetto a listino
            Dim strSql As String = "SELECT " & Col_InsQtà & ", " & Col_InsPrzImp & ", " & Col_InsPrzIvato & ", " & Col_InsSc1 & ", " & Col_InsSc2 & ", " & Col_InsSc3 & " FROM ARTICOLI WHERE IDArticolo = '" & intIDArt & "'"
            Dim leggi As SqlClient.SqlDataReader = cl._command_for_SqlDataReader(strSql, Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)
            While leggi.Read
                If bitInsValoriNellaCella Then
                    Dim QtaInsOk As Decimal
                    ' A Decimal compared with Nothing is compared with 0, so a configured default
                    ' of zero counts as unset, just like NULL. The same holds for every default
                    ' below.
                    QtaInsOk = If(leggi.Item(Col_InsQtà) Is DBNull.Value, Nothing, leggi.Item(Col_InsQtà))
                    If QtaInsOk <> Nothing Then
                        ' A configured quantity replaces the scanned one as the amount added. For
                        ' example, a row of 2 plus a default of 1 gives 3.
                        Qta = Qta - qtaDaInserire + QtaInsOk
                    End If

                    Dim PrzImpInsOk As Decimal
                    PrzImpInsOk = If(leggi.Item(Col_InsPrzImp) Is DBNull.Value, Nothing, leggi.Item(Col_InsPrzImp))
                    If PrzImpInsOk <> Nothing Then
                        PrezzoImp = PrzImpInsOk
                    End If

                    Dim PrzIvaInsOK As Decimal
                    PrzIvaInsOK = If(leggi.Item(Col_InsPrzIvato) Is DBNull.Value, Nothing, leggi.Item(Col_InsPrzIvato))
                    If PrzIvaInsOK <> Nothing Then
                        PrezzoIva = PrzIvaInsOK
                    End If

                    Dim Sc1InsOK As Decimal
                    Sc1InsOK = If(leggi.Item(Col_InsSc1) Is DBNull.Value, Nothing, leggi.Item(Col_InsSc1))
                    If Sc1InsOK <> Nothing Then
                        Sc1 = Sc1InsOK
                    End If

                    Dim Sc2InsOK As Decimal
                    Sc2InsOK = If(leggi.Item(Col_InsSc2) Is DBNull.Value, Nothing, leggi.Item(Col_InsSc2))
                    If Sc2InsOK <> Nothing Then
                        Sc2 = Sc2InsOK
                    End If

                    Dim Sc3InsOK As Decimal
                    Sc3InsOK = If(leggi.Item(Col_InsSc3) Is DBNull.Value, Nothing, leggi.Item(Col_InsSc3))
                    If Sc3InsOK <> Nothing Then
                        Sc3 = Sc3InsOK
                    End If
                End If

                ' If ARTICOLI has no row for the article the loop never runs. The quantity written
                ' before the query stays and the prices and discounts are left as they were.
                Me.dgDettagli.Item(nCol_Quantità, intRigaVerif).Value = Qta
                Me.dgDettagli.Item(nCol_PrzUnit4dec, intRigaVerif).Value = PrezzoImp
                ' The same taxable unit price goes into both the 4-decimal column and the
                ' VAT-excluded column.
                Me.dgDettagli.Item(nCol_PrzIvaEscl, intRigaVerif).Value = PrezzoImp
                Me.dgDettagli.Item(ncol_PrzIvaIncl, intRigaVerif).Value = PrezzoIva

                Me.dgDettagli.Item(nCol_Sconto1, intRigaVerif).Value = Sc1
                Me.dgDettagli.Item(nCol_Sconto2, intRigaVerif).Value = Sc2
                Me.dgDettagli.Item(nCol_Sconto3, intRigaVerif).Value = Sc3
            End While
            ' The reader was opened with CloseConnection, so closing it also releases the
            ' connection.
            leggi.Close()

            ' Totals are recalculated only after all cells hold their final values, and before the
            ' row is selected and shown on the customer display.
            CalcoliInDettagli(intRigaVerif)
            SelezionaRigaInserita(intRigaVerif)
            ScriviDescrizioneDisplay(intRigaVerif)

            'inserisci il prodotto nell'ultima riga vuota
        Else
            ' The new row receives only the manual-price flag, the price and the supplier
            ' reference; the serial/lot and date arguments are empty.
            InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, bitPrzManualePulsanti, ValprzImponManPulsanti, Nothing, Nothing, 0, 0, Nothing, Nothing, ValintIDFornRif, ValstrFornRif, Nothing, 0)
        End If

        selezionaDisplay()

    End Sub

    ''' <summary>
    ''' Scans every grid row by article and warehouse and returns the index of the last match. It
    ''' returns 0 when nothing matches or the grid is empty, so callers must check the row again.
    ''' </summary>
    Public Function RilevaNumRigaArtIns(intArt As Int32, intIDMag As Int32)
        Dim intNumRiga As Integer = 0
        Dim intCon As Integer = 0
        Dim intConta As Integer = 0

        For intConta = 0 To ((Me.dgDettagli.RowCount - 1) + intCon)

            Dim intRowArt As Int32
            intRowArt = Convert.ToInt32(Me.dgDettagli.Item(nCol_IDarticolo, intConta).Value)

            Dim Rowmag As Int32
            Rowmag = Convert.ToInt32(Me.dgDettagli.Item("colIDMagazzino", intConta).Value)

            If intArt = intRowArt And intIDMag = Rowmag Then
                intNumRiga = intConta
            End If

        Next

        Return intNumRiga

    End Function

    ''' <summary>
    ''' Adds an item tracked by serial number or lot. A row is reused only if the article,
    ''' warehouse, serial/lot (case-insensitive), expiry and production dates, supplier reference
    ''' and production code all match. Even then, the quantity is merged only for article type 3
    ''' after the user confirms. Any other case inserts a new row.
    ''' </summary>
    Public Sub VerificaArticoloSerialeLottoInDatagrid(intIDArt As Integer, qtaDaInserire As Decimal, intIDMag As Integer,
                                                     strNumSerialeLotto As String, DataScadenzaLotto As Date?, intIDTipologiaArt As Integer,
                                                     intIDTipo_Doc As Integer, ValintIDFornRif As Int32, ValstrFornRif As String, DataProduzioneLotto As DateTime?, intCodProduzione As Integer)
        Try
            ' Non-positive article ids and quantities are ignored silently, with no row added.
            If intIDArt <= 0 Then Exit Sub
            If qtaDaInserire <= 0 Then Exit Sub

            ' Empty strings replace Nothing so that the comparisons and the new-row call below
            ' never get Nothing for the lot or supplier text.
            If strNumSerialeLotto Is Nothing Then strNumSerialeLotto = ""
            If ValstrFornRif Is Nothing Then ValstrFornRif = ""

            ' Drops the time part and treats years before 1753 as no date. 1753 is the lower bound
            ' of SQL Server's datetime type.
            Dim NormalizzaData As Func(Of DateTime?, DateTime?) = Function(dataValore)
                                                                      If Not dataValore.HasValue Then Return Nothing
                                                                      If dataValore.Value.Year < 1753 Then Return Nothing
                                                                      Return dataValore.Value.Date
                                                                  End Function

            DataScadenzaLotto = NormalizzaData(DataScadenzaLotto)
            DataProduzioneLotto = NormalizzaData(DataProduzioneLotto)

            ' The helpers below read grid cells defensively: Nothing, DBNull or values that fail
            ' conversion become 0, empty text or no date instead of raising an error.
            Dim Int As Func(Of Object, Integer) = Function(valore)
                                                      If valore Is Nothing OrElse valore Is DBNull.Value Then Return 0
                                                      Try
                                                          Return Convert.ToInt32(valore)
                                                      Catch
                                                          Return 0
                                                      End Try
                                                  End Function

            Dim Dec As Func(Of Object, Decimal) = Function(valore)
                                                      If valore Is Nothing OrElse valore Is DBNull.Value Then Return CDec(0)
                                                      Try
                                                          Return Convert.ToDecimal(valore, CultureInfo.CurrentCulture)
                                                      Catch
                                                          Return CDec(0)
                                                      End Try
                                                  End Function

            Dim Txt As Func(Of Object, String) = Function(valore)
                                                     If valore Is Nothing OrElse valore Is DBNull.Value Then Return ""
                                                     Return Convert.ToString(valore).Trim()
                                                 End Function

            ' Accepts a DateTime directly, or text in the listed Italian day-first or ISO layouts.
            ' It then falls back to a parse using the current culture. Anything else gives no
            ' date.
            Dim Data As Func(Of Object, DateTime?) = Function(valore)
                                                         If valore Is Nothing OrElse valore Is DBNull.Value Then Return Nothing

                                                         If TypeOf valore Is DateTime Then
                                                             Dim dtVal As DateTime = CDate(valore)
                                                             If dtVal.Year < 1753 Then Return Nothing
                                                             Return dtVal.Date
                                                         End If

                                                         Dim strData As String = Convert.ToString(valore).Trim()
                                                         ' The empty or partly empty slash masks a masked
                                                         ' date field leaves behind count as no date.
                                                         If strData = "" OrElse strData = "  /  /" OrElse strData = "/  /" Then Return Nothing

                                                         Dim cultureIt As IFormatProvider = CultureInfo.GetCultureInfo("it-IT")
                                                         Dim formatiData As String() = {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy", "d-M-yyyy", "yyyy-MM-dd", "yyyyMMdd"}
                                                         Dim dt As DateTime

                                                         If DateTime.TryParseExact(strData, formatiData, cultureIt, DateTimeStyles.None, dt) Then
                                                             If dt.Year < 1753 Then Return Nothing
                                                             Return dt.Date
                                                         End If

                                                         If DateTime.TryParse(strData, dt) Then
                                                             If dt.Year < 1753 Then Return Nothing
                                                             Return dt.Date
                                                         End If

                                                         Return Nothing
                                                     End Function

            ' Two missing dates count as equal. One present and one missing are different.
            ' Otherwise only the calendar days are compared.
            Dim StessaDataOpzionale As Func(Of Date?, Date?, Boolean) =
                Function(data1, data2)
                    If Not data1.HasValue AndAlso Not data2.HasValue Then Return True
                    If data1.HasValue <> data2.HasValue Then Return False
                    Return data1.Value.Date = data2.Value.Date
                End Function

            ' On an empty grid the row search is skipped, because RilevaNumRigaArtSerialeLottoIns
            ' would return 0 for a row that does not exist.
            If Me.dgDettagli.Rows.Count = 0 Then
                InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, False, 0, strNumSerialeLotto, DataScadenzaLotto, Nothing, Nothing, Nothing, Nothing, ValintIDFornRif, ValstrFornRif, DataProduzioneLotto, intCodProduzione)
                selezionaDisplay()
                Exit Sub
            End If

            ' The finder compares the lot text exactly. The full comparison further down also
            ' checks dates, supplier and production code, and ignores case.
            Dim intRowExisting As Integer = RilevaNumRigaArtSerialeLottoIns(intIDArt, intIDMag, strNumSerialeLotto)

            ' Guards against an index outside the grid or the grid's placeholder new row before
            ' any of its cells are read.
            If intRowExisting < 0 OrElse intRowExisting >= Me.dgDettagli.Rows.Count OrElse Me.dgDettagli.Rows(intRowExisting).IsNewRow Then
                InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, False, 0, strNumSerialeLotto, DataScadenzaLotto, Nothing, Nothing, Nothing, Nothing, ValintIDFornRif, ValstrFornRif, DataProduzioneLotto, intCodProduzione)
                selezionaDisplay()
                Exit Sub
            End If

            Dim intRowArt As Integer = Int(Me.dgDettagli.Item(nCol_IDarticolo, intRowExisting).Value)
            Dim intRowMag As Integer = Int(Me.dgDettagli.Item("colIDMagazzino", intRowExisting).Value)
            Dim strRowSerialeLotto As String = Txt(Me.dgDettagli.Item(ncol_SerialeLotto, intRowExisting).Value)
            Dim dataRowScad As DateTime? = Data(Me.dgDettagli.Item(ncol_DataScadLotto, intRowExisting).Value)
            Dim dataRowProd As DateTime? = Data(Me.dgDettagli.Item(nCol_DataProdLotto, intRowExisting).Value)
            Dim intRowFornRif As Integer = Int(Me.dgDettagli.Item(ncol_IdFornRif, intRowExisting).Value)
            Dim intRowCodProd As Integer = Int(Me.dgDettagli.Item("colCodProduzione", intRowExisting).Value)

            ' Because the finder returns 0 when nothing matches, a mismatch here also covers the
            ' case where no matching row exists at all.
            If Not (intIDArt = intRowArt AndAlso
                    intIDMag = intRowMag AndAlso
                    String.Compare(strNumSerialeLotto, strRowSerialeLotto, ignoreCase:=True) = 0 AndAlso
                    StessaDataOpzionale(DataScadenzaLotto, dataRowScad) AndAlso
                    StessaDataOpzionale(DataProduzioneLotto, dataRowProd) AndAlso
                    ValintIDFornRif = intRowFornRif AndAlso intCodProduzione = intRowCodProd) Then

                InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, False, 0, strNumSerialeLotto, DataScadenzaLotto, Nothing, Nothing, Nothing, Nothing, ValintIDFornRif, ValstrFornRif, DataProduzioneLotto, intCodProduzione)
                selezionaDisplay()
                Exit Sub
            End If

            ' This quantity is used only by the type-3 branch. The other branches insert a new row
            ' instead.
            Dim Qta As Decimal = Dec(Me.dgDettagli.Item(Me.nCol_Quantità, intRowExisting).Value)

            ' Type 2 always gets its own row, even when an identical serial/lot row already
            ' exists.
            If intIDTipologiaArt = 2 Then
                InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, False, 0, strNumSerialeLotto, DataScadenzaLotto, Nothing, Nothing, Nothing, Nothing, ValintIDFornRif, ValstrFornRif, DataProduzioneLotto, intCodProduzione)
                selezionaDisplay()
                Exit Sub

            ElseIf intIDTipologiaArt = 3 Then
                ' Type 3 allows a repeated serial only with the user's consent. Answering No adds
                ' nothing and does not refresh the display.
                Dim ris = MessageBox.Show("Seriali caricati più di una volta! " & vbCrLf &
                                          "Vuoi procedere comunque?",
                                          My.Application.Info.Title,
                                          MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If ris = DialogResult.Yes Then
                    Qta = Qta + qtaDaInserire
                Else
                    Exit Sub
                End If
            Else
                ' Every other article type also goes to a new row, so merging happens only through
                ' the type-3 confirmation.
                InserisciArticoloInRiga(qtaDaInserire, intIDMag, intIDArt, False, 0, strNumSerialeLotto, DataScadenzaLotto, Nothing, Nothing, Nothing, Nothing, ValintIDFornRif, ValstrFornRif, DataProduzioneLotto, intCodProduzione)
                selezionaDisplay()
                Exit Sub
            End If

            ' The row is flagged to unload stock again after the merge, as in the non-lot path.
            Me.dgDettagli.Item(Me.nCol_Quantità, intRowExisting).Value = Qta
            Me.dgDettagli.Item(nCol_ScaricaMagazzino, intRowExisting).Value = True

            CalcoliInDettagli(intRowExisting)
            SelezionaRigaInserita(intRowExisting)
            ' Payment instalments are rebuilt after the totals change. The new-row paths above do
            ' not do this here.
            InserisciRateInCollection(False, False)
            selezionaDisplay()

        Catch ex As Exception
            ' Any failure during the check is reported to the user and not passed on, so the
            ' caller carries on.
            MessageBox.Show("Errore durante la verifica del seriale/lotto nel documento." & vbCrLf & ex.Message,
                            "Verifica seriale/lotto",
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same scan as RilevaNumRigaArtIns with the serial/lot cell added. It returns the last exact
    ''' match, or 0 when there is none.
    ''' </summary>
    Public Function RilevaNumRigaArtSerialeLottoIns(intArt As Int32, intIDMag As Int32, strnumSerialeLotto As String)
        Dim intNumRiga As Integer = 0
        Dim intCon As Integer = 0
        Dim intConta As Integer = 0

        For intConta = 0 To ((Me.dgDettagli.RowCount - 1) + intCon)

            Dim intRowArt As Integer = 0
            Dim Rowmag As Integer = 0
            Dim strNumSerialeLottoRow As String = ""

            intRowArt = Convert.ToInt32(Me.dgDettagli.Item(nCol_IDarticolo, intConta).Value)
            Rowmag = Convert.ToInt32(Me.dgDettagli.Item("colIDMagazzino", intConta).Value)
            strNumSerialeLottoRow = Me.dgDettagli.Item(ncol_SerialeLotto, intConta).Value

            ' This equality is case-sensitive, while VerificaArticoloSerialeLottoInDatagrid
            ' compares the lot ignoring case afterwards.
            If intArt = intRowArt And intIDMag = Rowmag And strnumSerialeLotto = strNumSerialeLottoRow Then
                intNumRiga = intConta
            End If

        Next

        Return intNumRiga

    End Function

    ''' <summary>
    ''' Lets the user pick a town from the registered list and fills the destination town, postcode
    ''' and province code from it.
    ''' </summary>
    Private Sub btnComuneD1_Click(sender As Object, e As EventArgs) Handles btnComuneD1.Click
        'riservato all'utente
        Try

            ' The selection is reset first, so a dialog closed without a choice leaves 0 and the
            ' text the user had typed is put back.
            intElementoSel = 0
            Dim strRiportoNome As String
            strRiportoNome = Trim(txtCittà_D.Text)
            Elenco_ComuniRegistrati.ShowDialog()
            ' For an Integer, Nothing equals 0, so both tests check the same thing.
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                Me.txtCittà_D.Text = strRiportoNome
                Exit Sub
            End If

            ' When the lookup returns several rows, each one overwrites the fields and the last
            ' row wins.
            Dim DS As DataSet = DSFiltraDatiComune("", intElementoSel)
            For i As Integer = 0 To DS.Tables(0).Rows.Count - 1
                Me.txtCittà_D.Text = DS.Tables(0).Rows(i)("Comune")
                Me.txtCap_D.Text = DS.Tables(0).Rows(i)("CAP")
                Me.txtProvincia_D.Text = DS.Tables(0).Rows(i)("Sigla")
            Next

            ' A town chosen from this list always sets the country to the name returned for ISO
            ' code "IT".
            Me.cmbNazione_D.Text = SQL_RicavaStatoDaCodISO("IT")

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same save-and-restore pattern for the country. When a choice is made, the field is set to
    ''' the description of the chosen country.
    ''' </summary>
    Private Sub btnNazioneD_Click(sender As Object, e As EventArgs) Handles btnNazioneD.Click
        'riservato all'utente
        Try

            intElementoSel = 0
            Dim strRiportoNome As String
            strRiportoNome = Trim(Me.cmbNazione_D.Text)

            visStati()
            If intElementoSel = Nothing Or intElementoSel = 0 Then
                Me.cmbNazione_D.Text = strRiportoNome
                Exit Sub
            End If

            Me.cmbNazione_D.Text = Trim(SQL_DescrizioneInTab_CodiciISOStati("WHERE IDStato = " & intElementoSel))

        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    ''' <summary>
    ''' GeneraCodFiscale leaves its result in Risposta. An empty tax-code field is filled directly;
    ''' an existing one is replaced only after confirmation.
    ''' </summary>
    Private Sub LinkRicavaCF_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkRicavaCF.LinkClicked
        GeneraCodFiscale(Me, Nothing, Nothing, Nothing, Nothing)
        If Risposta <> Nothing Then

            If Len2(txtCF_D.Text) = 0 Then
                txtCF_D.Text = Risposta
            Else
                If MessageBox.Show("Aggiornare il codice fiscale presente?", "",
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    txtCF_D.Text = Risposta
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Each destination field is shown yellow while it has focus and white again when focus leaves.
    ''' </summary>
    Private Sub txtRagSoc_D_GotFocus(sender As Object, e As EventArgs) Handles txtRagSoc_D.GotFocus
        YellowColor(txtRagSoc_D)
    End Sub

    Private Sub txtRagSoc_D_LostFocus(sender As Object, e As EventArgs) Handles txtRagSoc_D.LostFocus
        WhiteColor(txtRagSoc_D)
    End Sub

    Private Sub txtIndirizzo_D_GotFocus(sender As Object, e As EventArgs) Handles txtIndirizzo_D.GotFocus
        YellowColor(txtIndirizzo_D)
    End Sub

    Private Sub txtIndirizzo_D_LostFocus(sender As Object, e As EventArgs) Handles txtIndirizzo_D.LostFocus
        WhiteColor(txtIndirizzo_D)
    End Sub

    Private Sub txtCittà_D_GotFocus(sender As Object, e As EventArgs) Handles txtCittà_D.GotFocus
        YellowColor(txtCittà_D)
    End Sub

    Private Sub txtCittà_D_LostFocus(sender As Object, e As EventArgs) Handles txtCittà_D.LostFocus
        WhiteColor(txtCittà_D)
    End Sub

    Private Sub txtProvincia_D_GotFocus(sender As Object, e As EventArgs) Handles txtProvincia_D.GotFocus
        YellowColor(txtProvincia_D)
    End Sub

    Private Sub txtProvincia_D_LostFocus(sender As Object, e As EventArgs) Handles txtProvincia_D.LostFocus
        WhiteColor(txtProvincia_D)
    End Sub

    Private Sub txtCap_D_GotFocus(sender As Object, e As EventArgs) Handles txtCap_D.GotFocus
        YellowColor(txtCap_D)
    End Sub

    Private Sub txtCap_D_LostFocus(sender As Object, e As EventArgs) Handles txtCap_D.LostFocus
        WhiteColor(txtCap_D)
    End Sub

    Private Sub txtPIVA_D_GotFocus(sender As Object, e As EventArgs) Handles txtPIVA_D.GotFocus
        YellowColor(txtPIVA_D)
    End Sub

    Private Sub txtPIVA_D_LostFocus(sender As Object, e As EventArgs) Handles txtPIVA_D.LostFocus
        WhiteColor(txtPIVA_D)
    End Sub

    Private Sub txtCF_D_GotFocus(sender As Object, e As EventArgs) Handles txtCF_D.GotFocus
        YellowColor(txtCF_D)
    End Sub

    Private Sub txtCF_D_LostFocus(sender As Object, e As EventArgs) Handles txtCF_D.LostFocus
        WhiteColor(txtCF_D)
    End Sub

    ''' <summary>
    ''' Opens the suspended-receipts list for today only, and only when at least one suspended
    ''' receipt exists.
    ''' </summary>
    Private Sub btnVenditeSospese_Click(sender As Object, e As EventArgs) Handles btnVenditeSospese.Click

        Dim frmVendSosp As New scontrinisospesi
        ' The date is built from day, month and year alone, so no time of day is passed on.
        Dim giorno As Integer = Convert.ToInt32(GalsaNor.DataNow.Day)
        Dim mese As Integer = GalsaNor.DataNow.Month
        Dim anno As Integer = GalsaNor.DataNow.Year
        Dim d As String
        d = Convert.ToString(anno & "/" & mese & "/" & giorno)
        ' The parsed date is put back into the string variable, so d holds the date as text in the
        ' current culture's format.
        d = Convert.ToDateTime(d)

        Dim DS As DataSet = frmVendSosp.DS_FiltraScontriniSospesi(d)
        ' Returns early without showing the form when nothing is suspended.
        If DS.Tables("TabDocumenti").Rows.Count = 0 Then
            MsgBox("Non ci sono scontrini in sospeso.", MsgBoxStyle.Information, "Vendita Sospesa")
            Exit Sub
        End If
        frmVendSosp.Owner = Me
        frmVendSosp.ShowDialog()
        ' After the dialog closes, focus goes back to the barcode field for the next scan.
        Me.txtBarcode.Focus()
    End Sub

    Private Sub VBTouch_ScreenFormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The splitter position is saved before any early exit, so it is stored even when an empty
        ' document is closed.
        _Agg_StatoCampoTesto("SplitContainerVB",
                             "VBTouch_Screen",
                             Me.SplitContainerVB.SplitterDistance)


        ' With no detail rows the form closes with no save prompt.
        If Me.dgDettagli.RowCount = 0 Then Exit Sub

        Dim intIdFattura As Integer = 0
        If Len2(txtIDFattura.Text) <> 0 Then
            intIdFattura = Convert.ToInt32(txtIDFattura.Text)
        End If


        If Registra Then

            ' Yes saves and then closes. No clears the form through NuovoDocumento and then
            ' closes. Cancel keeps the form open.
            Dim risp = MessageBox.Show("Attenzione documento non salvato " & vbCrLf & "Vuoi salvare il documento?", My.Application.Info.Title, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

            If risp = DialogResult.Yes Then
                ' intTipoDocumento selects receipt or invoice numbering for the save.
                RegistraNuovoDoc(intTipoDocumento, 0)

                Dim strnumdoc As String
                ' The number shown is the three numbering labels joined with no separator.
                strnumdoc = Trim(Me.txtNumDoc.Text) & Trim(Me.txtNumerazAnno.Text) & Trim(Me.cmbNr2.Text)

                MessageBoxAutoClose.Show("Il documento è stato registrato con il numero: " & strnumdoc, "Attenzione")
            ElseIf risp = DialogResult.No Then

                NuovoDocumento()
            ElseIf risp = DialogResult.Cancel Then

                ' Setting Cancel stops the close, so the unsaved document stays on screen.
                e.Cancel = True
            End If
        Else
            ' With nothing pending, the form is disposed straight away.
            Me.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Deletes the data file exchanged with the cash register for the configured COM port, if that
    ''' file exists.
    ''' </summary>
    Sub eliminafiledata()

        Dim strPortaCom As String = Trim(_PortaCOM_ECR())
        ' The port text is appended after "00". For example, port "1" gives "\SR_DATI.001".
        Dim strNomeFilePorta As String = "\SR_DATI.00" & strPortaCom

        ' With no exchange folder configured, the user is sent to choose one and the method ends.
        ' Nothing is deleted, even if a folder is chosen then.
        If _PathFileScambioECR() Is Nothing Or Len2(_PathFileScambioECR()) = 0 Then
            MessageBoxAutoClose.Show("impostare percorso salvataggio file scontrino", "Attenzione")
            SelPathFileERC.ShowDialog()
            Exit Sub
        End If

        Dim strPathFileScambio As String = _PathFileScambioECR()
        'Ricavo il path del file sr_dati.00x
        If IO.File.Exists(strPathFileScambio & strNomeFilePorta) Then

            My.Computer.FileSystem.DeleteFile(strPathFileScambio & strNomeFilePorta)

        End If

    End Sub

    ''' <summary>
    ''' Adds key filtering to the grid's cell editor. Quantity and price columns share one key
    ''' handler; the five discount columns use a separate one.
    ''' </summary>
    Private Sub dgDettagli_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs) Handles dgDettagli.EditingControlShowing
        Dim ColIndex As Integer = Me.dgDettagli.CurrentCell.ColumnIndex

        Dim txtEdit As TextBox = TryCast(e.Control, TextBox)
        If txtEdit IsNot Nothing Then
            RemoveHandler txtEdit.KeyPress, AddressOf TextBox_KeyPress
            RemoveHandler txtEdit.KeyPress, AddressOf TextBox_sconti_KeyPress
        End If

        If ColIndex = nCol_Quantità Or ColIndex = nCol_PrzIvaEscl Or ColIndex = ncol_PrzIvaIncl Then
            ' The editing control is cast to TextBox, so these columns must use text-box cells.
            Dim txt As TextBox = e.Control
            'gestione permessi modifica qtà
            AddHandler txt.KeyPress, AddressOf TextBox_KeyPress

            ' The side text box is cleared each time a quantity or price cell starts editing.
            Me.txtDgModifica.Text = Nothing

        ElseIf ColIndex = nCol_Sconto1 Or ColIndex = nCol_Sconto2 Or ColIndex = nCol_Sconto3 Or ColIndex = nCol_Sconto4 Or ColIndex = nCol_Sconto5 Then
            Dim txtSconti As TextBox = e.Control
            AddHandler txtSconti.KeyPress, AddressOf TextBox_sconti_KeyPress
        End If

    End Sub

End Class
