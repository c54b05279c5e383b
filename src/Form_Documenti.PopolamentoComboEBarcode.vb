Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

#Region "PULISCI CAMPI"
    Public Sub PulisciCampi()
        cmbSelSconto.SelectedIndex = 0
        dgImportoRata.DefaultCellStyle.Format = "N" & SQL_intNumDecTotDoc()
        LblPartiteAperteCliente.Text = "Tot. Partite Aperte Cliente: "
        TotArticoliSelect.Text = "Tot.Articoli Selezionati: "
        txtTotImportoRate.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        lblNotaRate.Text = Nothing
        bitAvviaFiltro = False
        txtFocusSu.Text = Nothing
        cmbCentriDiCosto.Text = Nothing
        lblMsgBarcode.Visible = False
        intIDDocumento = 0 'indica che il documento è nuovo
        txtIDDoc.Text = intIDDocumento
        txtIDAnagrafica.Text = 0
        txtNomInModifica.Text = Nothing

        If intTipoDocumento = eTipoDoc.Fatture Then
            'se sto facendo una fattura a un CLIENTE
            If _AttivaListinoPrefefInFattura() = True Then
                Dim idListinoPred As Integer = _IDListinoPredefInFatt()
                cmbListino.SelectedValue = idListinoPred
            Else
                cmbListino.SelectedValue = 1 'listino al dettaglio
            End If
        ElseIf intTipoDocumento = eTipoDoc.VenditaDiretta Then
            'se sto facendo un documento di vendita banco
            If intIDCliente <> 0 Then
                cmbListino.SelectedValue = 1 'listino al dettaglio

            Else
                'cliente generico
                Dim idListinoPred As Integer = _ListinoPredefCasseVBanco()
                cmbListino.SelectedValue = idListinoPred
            End If
        Else
            cmbListino.SelectedValue = 1 'listino al dettaglio
        End If

        txtNumDoc.Text = Nothing
        cmbNr2.Text = Nothing
        txtRifOrdineCliente.Text = Nothing
        txtIDArticolo.Text = Nothing
        txtCodArticolo.Text = Nothing
        txtBarcode.Text = Nothing
        txtDescrArticolo.Text = Nothing
        txtQta.Text = "1"
        txtPrezzo.Text = Nothing
        txtPrezzoIvato.Text = Nothing
        dgDettagli.Rows.Clear()


        txtTotImponibile.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtTotIVA.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtTotIvato.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtTotCosto.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtTotVenduto.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtTotRicavo.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtTotPercRIcavo.Text = FormatNumber(0, 2) & "%"
        txtRitAccontoSuImp.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtNettoAPagare.Text = FormatNumber(0, SQL_intNumDecTotDoc())

        opzIvaSospesa.Checked = False
        lblSplitPayment.Visible = False
        cmbCentriDiCosto.Text = Nothing
        txtSpesa.Text = Nothing
        txtAliqIvaSpesa.Text = FormatNumber(0, 2)
        txtImportoSpese.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtImpostaSpesa.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtScontoTot.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtInsScInRighe.Text = FormatNumber(0, 1) 'indica se è stato inserito uno sconto a livello di riga(non totale da piede fattura)
        txtPercRitAcconto.Enabled = False
        txtPercRitAccSuImp.Enabled = False
        lblRitAccontoSuImpon.Text = "Rit.Acconto (%) su Tot Impon."
        txtPercRitAcconto.Text = Nothing
        lblRitAccontoSuImpon.Enabled = False
        txtRitAccontoSuImp.Enabled = False
        lblNettoAPagare.Enabled = False
        txtNettoAPagare.Enabled = False

        CalcolaRitAcconto(CDec(txtTotImponibile.Text), CDec(txtTotIvato.Text))
        opzRitenutaAcconto.Checked = False
        dgDettagli.Columns(nCol_percentRic).Visible = False
        txtIDTipologiaSoggetto.Text = Nothing
        txtTipoContatto.Text = Nothing
        txtRagSoc_D.Text = Nothing
        txtIndirizzo_D.Text = Nothing
        txtCittà_D.Text = Nothing
        txtProvincia_D.Text = Nothing
        txtCap_D.Text = Nothing
        txtPIVA_D.Text = Nothing
        txtCF_D.Text = Nothing

        txtRagSociale_D2.Text = Nothing
        txtIndirizzo_D2.Text = Nothing
        txtCittà_D2.Text = Nothing
        txtProvincia_D2.Text = Nothing
        txtCap_D2.Text = Nothing
        txtCodNazione_Committente.Text = Nothing
        txtCodiceDestinatario.Text = Nothing
        txtPEC.Text = Nothing
        cmbNazione_D.Text = Nothing
        cmbNazione_D2.Text = Nothing
        txtCodNominativoCommittente.Text = Nothing
        txtIDNominativoAssociatoAlDoc.Text = Nothing
        txtNominativoAssociatoAlDoc.Text = Nothing

        cmbAMezzo.Text = _VisStatoCampoTesto("cmbAMezzo", Me.Name)
        cmbPorto.Text = _VisStatoCampoTesto("cmbPorto", Me.Name)
        cmbAspetto.Text = _VisStatoCampoTesto("cmbAspetto", Me.Name)
        If strTipoFatt <> "VISIONE" Then
            cmbCausale.Text = _VisStatoCampoTesto("cmbCausale", Me.Name)
        End If


        txtNumColli.Text = Nothing
        txtPeso.Text = Nothing
        txtOraTrasporto.Text = Nothing
        cmbPagamento.Text = Nothing
        txtAcconto.Text = Nothing
        txtTotImportoRate.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtSaldato.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtDaSaldare.Text = FormatNumber(0, SQL_intNumDecTotDoc())
        txtTotImportoPagamento.Text = FormatNumber(0, SQL_intNumDecTotDoc())

        lblNotaRate.Text = Nothing
        txtDataSaldoDoc.Text = ""
        opzDocSaldato.Checked = False
        panInfoPagDoc.BackColor = Color.Salmon
        linkModDataSaldoDoc.Visible = False
        dgRatePagamenti.Rows.Clear()
        PulisciCampiAgente()
        opzLiquidata.Checked = False
        txtDataLiquidazione.Text = Nothing
        dgDocInclusi.Rows.Clear()
        dgDocInclusiFattPA.Rows.Clear()
        dgFileAllegati.Rows.Clear()
        PictureBox1.Visible = False
        WebBrowser1.Visible = True
        WebBrowser1.Navigate("")

        BtnFatturaEmessa.BackgroundImage = My.Resources.img_SelectFalse
        chkFattEmessa.Checked = False
        opzStampaPagPrimaRegistrazione.Checked = True
        lblFatturaEmessa.Visible = False
        BtnFatturaEmessa.Visible = False
        opzStampaPagamentiAggiornati.Visible = False
        opzStampaPagPrimaRegistrazione.Visible = False

        lblTotQta.Text = "Tot. Qtà: " & FormatNumber(0, SQL_intNumDecQta())

        BancaPredefinitaAzienda()

        pan_AggiornaDatiAnagrafici.Visible = False
        Timer1.Stop()

        txtCausaleDocumento.Text = Nothing
        cmbEsigibilitàIVA.Text = Nothing
        txtCondizioniPagamento.Text = Nothing
        lblCondizioniPagamento.Text = "---"
        cmbTipoPagamento.Text = Nothing
        lblDescrModPag.Text = "---"

        cmbCodiceRit.Text = Nothing
        cmbTipoRItenuta.Text = Nothing

        txtTipoCassa.Text = Nothing
        txtAliqCassaAppart.Text = Nothing
        txtImportoCOntrCassa.Text = Nothing
        txtAliqContribCassa.Text = Nothing
        chkRitenutaCassa.Checked = False
        txtRitenutaCassa.Text = Nothing

        txtRifAmmininstraz.Text = Nothing

        txtImponibileCassa.Text = Nothing

        txtLibero1.Text = Nothing
        txtLibero2.Text = Nothing
        txtLibero3.Text = Nothing

        bitAvviaFiltro = True

        TimerSottoscorta.Stop()
        btnGeneraOrdineSottoscorta.Image = My.Resources.w10_decrease_32_black

    End Sub
#End Region


    Public Sub PopolaCmbMagazzino()
        Dim DS As DataSet = SQL_DSTabMagazzini(Nothing)
        cmbMagazzino.DataSource = DS.Tables("TabMagazzini")
        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"
    End Sub

    Public Sub PopolaCmbListino()
        Dim abilitato As Boolean = True
        Dim SQLSTR As String = "SELECT Descrizione, IDListino FROM TabListiniDescrizione WHERE ID > '0'  AND abilitato = '" & abilitato & "' ORDER BY IDAzienda, IDListino"
        Dim myDS As New DataSet
        myDS = cl._DataSet(SQLSTR, "TabListiniDescrizione")
        cmbListino.DataSource = myDS.Tables("TabListiniDescrizione")
        cmbListino.DisplayMember = "Descrizione"
        cmbListino.ValueMember = "IDListino"
    End Sub
    Public Sub PopolaModPagamenti()
        Dim SqlStrModPagamento As String = ("SELECT Descrizione, IDModPagamento FROM TabModalitaPagamento ORDER BY Descrizione")
        Dim myDS As New DataSet
        myDS = cl._DataSet(SqlStrModPagamento, "TabModalitaPagamento")
        cmbPagamento.DataSource = myDS.Tables("TabModalitaPagamento")
        cmbPagamento.DisplayMember = "descrizione"
        cmbPagamento.ValueMember = "IDModPagamento"
    End Sub
    Public Sub PopolaCmbAMezzo()
        Dim DS As DataSet = SQL_DSTabAMezzo(Nothing)
        cmbAMezzo.DataSource = DS.Tables("TabeAmezzo")
        cmbAMezzo.DisplayMember = "Descrizione"
        cmbAMezzo.ValueMember = "IDAmezzo"
    End Sub

    Public Sub PopolaCmbCausale()
        Dim DS As DataSet = SQL_DSTabCausaleTrasporto(Nothing)
        cmbCausale.DataSource = DS.Tables("TabCausaleTrasporto")
        cmbCausale.DisplayMember = "CausaleTrasporto"
        cmbCausale.ValueMember = "IDCausale"
    End Sub

    Public Sub PopolaCmbPorto()
        Dim DS As DataSet = SQL_DSTAbePorto(Nothing)
        cmbPorto.DataSource = DS.Tables("TAbePorto")
        cmbPorto.DisplayMember = "Descrizione"
        cmbPorto.ValueMember = "IDporto"
    End Sub

    Public Sub PopolaCmbAspetto()
        Dim DS As DataSet = SQL_DSTabAspettoBeni(Nothing)
        cmbAspetto.DataSource = DS.Tables("TabAspettoBeni")
        cmbAspetto.DisplayMember = "AspettoBeni"
        cmbAspetto.ValueMember = "IDAspettoBeni"
    End Sub

    ''' <summary>
    ''' Lettore del barcode
    ''' Se piaggiato o catturato da lettore bacode 
    ''' viene effettuaata la lettura del barcode e l'eventaule assegnazione del prodotto abbinato
    ''' viene replicato lo stesso meccanismo per il controllo del codice articolo
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub txtBarcode_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBarcode.KeyDown
        Try

            If e.KeyData = Keys.Enter Then
                e.SuppressKeyPress = True

                'Inserimento collocato nel primo campo dato che la DatagridView viene popolata dopo i campi qui sotto.
                If VerificaInserimentoNominativo() = False Then 'solo se uso i codici MIO_NOM
                    Exit Sub
                End If

                If Len2(txtBarcode.Text) = 0 Then
                    Exit Sub
                End If
                Dim txtBarcodeLetto As String = Trim(txtBarcode.Text)
                'cerco la qta 
                Dim qta As Single = 1
                If Len2(txtQta.Text) = 0 Then
                    qta = 1
                Else
                    If Not Single.TryParse(txtQta.Text, Globalization.NumberStyles.Number, Globalization.CultureInfo.CurrentCulture, qta) Then
                        MessageBox.Show("Quantità non valida.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        txtQta.Focus()
                        Exit Sub
                    End If
                End If

                Dim idColoreLetto As Integer = 0
                Dim idTagliaLetto As Integer = 0
                Dim idArticoloLetto As Integer = 0
                Dim coloreLetto As String = ""
                Dim tagliaLetto As String = ""
                Dim tipoRigaLetta As String = ""
                Dim nPezziLetto As Single = 0

                Dim toInt = Function(valore As Object) As Integer
                                If valore Is Nothing OrElse valore Is DBNull.Value Then
                                    Return 0
                                End If
                                Try
                                    Return Convert.ToInt32(valore)
                                Catch
                                    Return 0
                                End Try
                            End Function

                Dim toSingle = Function(valore As Object) As Single
                                   If valore Is Nothing OrElse valore Is DBNull.Value Then
                                       Return 0
                                   End If
                                   Try
                                       Return Convert.ToSingle(valore,
                                           Globalization.CultureInfo.CurrentCulture)
                                   Catch
                                       Return 0
                                   End Try
                               End Function
                Dim toStr = Function(valore As Object) As String
                                If valore Is Nothing OrElse valore Is DBNull.Value Then
                                    Return ""
                                End If
                                Return Convert.ToString(valore).Trim
                            End Function


                Dim toDate = Function(valore As String) As Date?
                                 If String.IsNullOrWhiteSpace(valore) OrElse valore.Length < 6 Then Return Nothing
                                 Return DataGS(valore) 'data in formato corrente DDMMYY
                             End Function


                Dim dsLetto As DataSet = DsQueryUnioneBarcode(txtBarcodeLetto, Nothing)
                If Not dsLetto Is Nothing AndAlso dsLetto.Tables.Count > 0 Then
                    Dim i As Integer = 0
                    For i = 0 To dsLetto.Tables(0).Rows.Count - 1
                        tipoRigaLetta = toStr(dsLetto.Tables(0).Rows(i).Item("Tipologia"))
                        idArticoloLetto = toInt(dsLetto.Tables(0).Rows(i).Item("IDArticolo"))
                        idColoreLetto = toInt(dsLetto.Tables(0).Rows(i).Item("IDColore"))
                        idTagliaLetto = toInt(dsLetto.Tables(0).Rows(i).Item("IDTaglia"))
                        coloreLetto = toStr(dsLetto.Tables(0).Rows(i).Item("Colore"))
                        tagliaLetto = toStr(dsLetto.Tables(0).Rows(i).Item("Taglia"))
                        nPezziLetto = toSingle(dsLetto.Tables(0).Rows(i).Item("NPezzi"))
                        If nPezziLetto <> 0 Then qta = nPezziLetto
                    Next

                End If
                If idArticoloLetto <> 0 Then
                    If _InsRapidoBarcodeInDoc() = True Then 'x Evitare che quando inserisco un nuovo articolo viene inserito automaticamente anche il codice barcode
                        lblMsgBarcode.Visible = False
                        Dim idMagazzinoInQuestoDoc As Integer = 0
                        If cmbMagazzino.SelectedValue Is Nothing OrElse
                            cmbMagazzino.SelectedValue Is DBNull.Value Then
                            idMagazzinoInQuestoDoc = 0
                        Else
                            idMagazzinoInQuestoDoc = Convert.ToInt32(cmbMagazzino.SelectedValue)
                        End If

                        If idColoreLetto <> 0 Then
                            'se è presente un riferimento a colore e taglia li inserisco direttamente
                            InserisciArticoloInRiga(qta, idMagazzinoInQuestoDoc, idArticoloLetto, Nothing, Nothing, idTagliaLetto, idColoreLetto, coloreLetto, tagliaLetto, 0, "", Nothing, 0)
                        Else
                            VerificaTipologiaArt(idArticoloLetto, idMagazzinoInQuestoDoc, qta)
                        End If

                        txtBarcode.Text = Nothing
                        txtBarcodeLetto = Nothing  'il testo letto dal lettore quando sono in modalità di inserimento rapido (ins articoli senza IVA e senza Prezzo visibile)
                        txtBarcode.Focus()
                    Else
                        txtDescrArticolo.Text = cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI WHERE IDArticolo = " & idArticoloLetto).ToString


                        txtInserimentorapido(idArticoloLetto)

                        txtQta.Focus()
                        txtFocusSu.Text = "txtBarcode"
                    End If
                Else
                    'verifico se il barcode è un buono manifestazione
                    If tipoRigaLetta = "Buono" Then
                        InserisciBuonoInRiga(txtBarcodeLetto)
                        txtBarcode.Text = Nothing
                        txtBarcodeLetto = Nothing  'il testo letto dal lettore quando sono in modalità di inserimento rapido (ins articoli senza IVA e senza Prezzo visibile)
                        txtBarcode.Focus()
                        'altrimenti controllo
                    ElseIf _CaricoScaricoRapidoArtSeriale() = False Then
                        lblMsgBarcode.Visible = True 'informo che il campo non è stato trovato o l'articolo non è stato accettato
                        txtBarcode.SelectionStart = 0
                        txtBarcode.SelectionLength = txtBarcode.Text.Length
                    Else

                        'verifico se il barcode contiene un prodotto seriale-Lotto
                        If txtBarcodeLetto.Contains("(21)") AndAlso txtBarcodeLetto.Contains("(17)") Then
                            lblMsgBarcode.Visible = False 'ok nasconde la voce di errore barcode non letto

                            'per individuare la stringa Gs1: il numero dopo la dicitura (21) contiene il num.seriale-lotto
                            'il numero dopo la dicitura (17) contiene la data di scadenza
                            Dim idx21 As Integer = txtBarcodeLetto.IndexOf("(21)")
                            Dim idx17 As Integer = txtBarcodeLetto.IndexOf("(17)")
                            Dim fineSerialeLotto As Integer = If(idx17 > idx21, idx17, txtBarcodeLetto.Length)
                            If idx21 < 0 OrElse idx17 < 0 OrElse fineSerialeLotto <= idx21 + 4 Then
                                lblMsgBarcode.Visible = True
                                txtBarcode.SelectionStart = 0
                                txtBarcode.SelectionLength = txtBarcode.Text.Length
                                Exit Sub
                            End If

                            'serialeLotto
                            Dim lenNumSerialeLotto As Integer = fineSerialeLotto - (idx21 + 4)
                            Dim serialeLotto As String = txtBarcodeLetto.Substring(idx21 + 4, lenNumSerialeLotto).Trim()
                            'dataScadenza
                            Dim lenDataScadenza As Integer = txtBarcodeLetto.Length - (idx17 + 4)
                            Dim dataScadenza As String = txtBarcodeLetto.Substring(idx17 + 4, lenDataScadenza).Trim()
                            If dataScadenza.Length >= 6 Then
                                dataScadenza = dataScadenza.Substring(0, 6)
                            End If

                            Dim objdataScadenzaLetto As Date? = toDate(dataScadenza)
                            Dim dataRiferimentoLetta As Date? = Nothing

                            If objdataScadenzaLetto Is Nothing Then
                                MessageBox.Show("Data scadenza barcode non valida.", "Barcode", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                lblMsgBarcode.Visible = True
                                txtBarcode.SelectionStart = 0
                                txtBarcode.SelectionLength = txtBarcode.Text.Length
                                Exit Sub
                            End If

                            Dim CountLotti As Integer = 0

                            CountLotti = ContaNumLottiSeriali(serialeLotto, 3, 0, CStr(objdataScadenzaLetto.Value), intIDDocumento)

                            If intTipoDocumento = eTipoDoc.Fatture Then
                                'se sto facendo una fattura NON SERVE CONTROLLARE SE LO STESSO SERIALE ESISTEVA GIA IN UN DOC>ENTRÀ IN COUNT

                                CountLotti = 1

                            End If
                            If CountLotti > 0 Then
                                Dim idArticoloSeriale As Integer = 0
                                Dim fornitoreLetto As Integer = 0
                                Dim strFornitoreLetto As String = Nothing

                                Dim dsLeg As New DataSet
                                Dim sqlSTR As String = "SELECT MAX(IDArticolo) AS PrimoID, IdFornitoreRiferimento, NomeFornitoreRiferimento, IDArticolo" & " FROM MovimentazioneArticoli WHERE" &
                                    " (SerialeLotto LIKE '" & Trim(Apici(serialeLotto)) & "') GROUP BY IdFornitoreRiferimento, NomeFornitoreRiferimento, IDArticolo"
                                dsLeg = cl._DataSet(sqlSTR, "MovimentazioneArticoli")
                                If Not dsLeg Is Nothing AndAlso dsLeg.Tables.Count > 0 Then
                                    Dim i As Integer = 0
                                    For i = 0 To dsLeg.Tables(0).Rows.Count - 1
                                        idArticoloSeriale = toInt(dsLeg.Tables(0).Rows(i).Item("IDArticolo"))
                                        fornitoreLetto = toInt(dsLeg.Tables(0).Rows(i).Item("IdFornitoreRiferimento"))
                                        strFornitoreLetto = toStr(dsLeg.Tables(0).Rows(i).Item("NomeFornitoreRiferimento"))
                                    Next
                                End If
                                Dim idMagazzinoInQuestoDoc As Integer = 0
                                If cmbMagazzino.SelectedValue Is Nothing OrElse
                                    cmbMagazzino.SelectedValue Is DBNull.Value Then
                                    idMagazzinoInQuestoDoc = 0
                                Else
                                    idMagazzinoInQuestoDoc = Convert.ToInt32(cmbMagazzino.SelectedValue)
                                End If
                                qta = 1

                                If idArticoloSeriale <> 0 Then
                                    If dgDettagli.RowCount = 0 Then
                                        InserisciArticoloInRiga(qta, idMagazzinoInQuestoDoc, idArticoloSeriale, serialeLotto, objdataScadenzaLetto, 0, 0, Nothing, Nothing, fornitoreLetto, strFornitoreLetto, dataRiferimentoLetta, 0)
                                    Else
                                        VerificaArticoloSerialeLottoInDatagrid(idArticoloSeriale, CDec(qta), idMagazzinoInQuestoDoc, serialeLotto, objdataScadenzaLetto, 3, intTipoDocumento, fornitoreLetto, strFornitoreLetto, dataRiferimentoLetta, 0)
                                    End If

                                Else
                                    lblMsgBarcode.Visible = True
                                    txtBarcode.SelectionStart = 0
                                    txtBarcode.SelectionLength = txtBarcode.Text.Length
                                End If
                            Else

                                lblMsgBarcode.Visible = True
                                txtBarcode.SelectionStart = 0
                                txtBarcode.SelectionLength = txtBarcode.Text.Length
                            End If
                        Else
                            lblMsgBarcode.Visible = True
                            txtBarcode.SelectionStart = 0
                            txtBarcode.SelectionLength = txtBarcode.Text.Length
                        End If


                        txtBarcode.Text = Nothing
                        txtBarcodeLetto = Nothing  'il testo letto dal lettore quando sono in modalità di inserimento rapido (ins articoli senza IVA e senza Prezzo visibile)
                        txtBarcode.Focus()
                    End If
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante la lettura del barcode." & vbCrLf & ex.Message, "Barcode", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtQta_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtQta.KeyPress
        Dim TestoKey As Short
        TestoKey = Asc(e.KeyChar)

        If TestoKey < 48 And TestoKey <> 24 And TestoKey <> 8 And TestoKey <> 44 And TestoKey <> 45 And TestoKey <> 46 And TestoKey <> 3 And TestoKey <> 22 Then
            TestoKey = 0
        ElseIf TestoKey > 57 Then
            TestoKey = 0
        End If
        If e.KeyChar = "." Then
            TestoKey = 44
        End If
        If TestoKey = 44 And txtQta.Text.IndexOf(",") >= 0 Then TestoKey = 0
        If TestoKey = 45 And txtQta.Text.IndexOf("-") >= 0 Then TestoKey = 0 '- può essere messo solo una volta

        If TestoKey = 22 Then 'se è stato digitato un CTRL-V' (incolla)
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                TestoKey = 0
            End If
        End If

        e.KeyChar = Chr(TestoKey)


    End Sub

    Private Sub txtPrezzoIvato_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtPrezzoIvato.GotFocus
        YellowColor(txtPrezzoIvato)
    End Sub


    ''' <summary>
    ''' Data GS1 (AI 17/15/11) dal formato compatto YYMMDD, come ConvertiDataYYMMDD di Form_DDTFornitori.
    ''' </summary>
    Private Shared Function DataGS(ByVal valore As String) As Date?
        Dim dt As Date
        If Date.TryParseExact(valore.Trim().Substring(0, 6), "yyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, dt) Then Return dt
        Return Nothing
    End Function

End Class
