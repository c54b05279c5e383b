Partial Public Class VBTouch_Screen
    Inherits System.Windows.Forms.Form




    Friend WithEvents DataScadLotto As DataGridViewTextBoxColumn

    Public Sub _procedAggMovimenti(ByVal intIDDOc As Integer,
                                    ByVal intIDAnagrafica As Integer,
                                    ByVal strRagSocCL As String,
                                    ByVal strDescrizioneDoc As String,
                                    ByVal intIDUtenteCorrente As Integer,
                                    ByVal intIDTipoContatto As Integer,
                                    ByVal dteDataOperazione As Date)

        Dim bitScarica As Boolean = True 'Per ora è sempre spuntato
        Dim strOperazione As String = "SCARICO"
        '------------
        Dim sql_Connessione As New System.Data.SqlClient.SqlConnection(DB_connessione.GetConnectionString)
        sql_Connessione.Open()
        '------------
        Dim Sql_ric_Movimentazione As String
        Dim Sql_ric_RIc_RIgo_Art As System.Data.SqlClient.SqlCommand

        'prezzo unitario al netto degli sconti applicati in cascata
        Const strPrzSconto1 As String = "([PrezzoUnitario] - (([PrezzoUnitario] * [Sconto1]) / 100))"
        Const strPrzSconto2 As String = "(" & strPrzSconto1 & " - ((" & strPrzSconto1 & " * [Sconto2]) / 100))"
        Const strPrzSconto3 As String = "(" & strPrzSconto2 & " - ((" & strPrzSconto2 & " * [Sconto3]) / 100))"
        Const strPrzSconto4 As String = "(" & strPrzSconto3 & " - ((" & strPrzSconto3 & " * [Sconto4]) / 100))"
        Const strPrzScontato As String = "(" & strPrzSconto4 & " - ((" & strPrzSconto4 & " * [Sconto5]) / 100))"

        Sql_ric_Movimentazione = "INSERT INTO [MovimentazioneArticoli] (" &
                                 "[DataOperazione]," &
                                 "[IDcategorie]," &
                                 "[categoria]," &
                                 "[IDArticolo]," &
                                 "[CodiceArticolo]," &
                                 "[Descrizione]," &
                                 "[IDAnagrafica]," &
                                 "[RagSociale_DescNominativo]," &
                                 "[Caricato] ," &
                                 "[Scaricato]," &
                                 "[PrezzoUnitario]," &
                                 "[IDRegistro]," &
                                 "[Causale]," &
                                 "[AnnoDocumento]," &
                                 "[percRicarico]," &
                                 "[IDListino]," &
                                 "[IDDocumento]," &
                                 "[IDTipoDoc]," &
                                 "[IDMagazzino] ," &
                                 "[IDArtAssemblato]," &
                                 "[IDUtente]," &
                                "[IDAliqIva]," &
                                "[AliqIva]," &
                                "[IDAzienda]," &
                                "[TipoContatto]," &
                                "[QtaInArrivo]," &
                                "[PrzUnitarioIvato]," &
                                "[ImportoTotale] ," &
                                "[ImportoTotIvato]," &
                                "[EcoContributo]," &
                                "[Sconto1]," &
                                "[Sconto2]," &
                                "[Sconto3]," &
                                "[Sconto4], " &
                                "[Sconto5], " &
                                "[IDDettDoc]," &
                                "[Magazzino]," &
                                "[IDTipoConto]," &
                                "[TipologiaConto]," &
                                "[TipoMovimento] ," &
                                "[SerialeLotto]," &
                                "[Scadenza]," &
                                "[IDTipologiaArticolo]," &
                                "[IDTaglia]," &
                                "[Taglia]," &
                                "[IDColore]," &
                                "[Colore]," &
                                "[IdFornitoreRiferimento]," &
                                "[NomeFornitoreRiferimento]," &
                                "[DataProduzioneLotto] ," &
                                "[CodProduzione]," &
                                "[Reso]," &
                                "[InVisione]," &
                                "[OperazioneArtInVisione], " &
                                "[TotImponibileRicavo]," &
                                "[IDFormato])  " &
                                    "SELECT " &
                                    " '" & FormattaDataISO(dteDataOperazione) & "'," &
                                    "[IDcategorie] ," &
                                    "[categoria] ," &
                                    "[IDArticolo] ," &
                                    "[CodiceArticolo] ," &
                                    "[Descrizione] ," &
                                    "'" & intIDAnagrafica & "'," &
                                    "'" & Apici(strRagSocCL) & "'," &
                                    "'0' ," &
                                    "[Quantità] ," &
                                    strPrzScontato & " ," &
                                    "'0' ," &
                                    "'" & Apici(strDescrizioneDoc) & "'," &
                                    "[AnnoDocumento]  ," &
                                    "[percRicarico]  ," &
                                    "[Listino] ," &
                                    "[IDDocumento] ," &
                                    "[IDTipoDocumento] ," &
                                    "[IDMagazzino] ," &
                                    "'0' ," &
                                    "'" & intIDUtenteCorrente & "'," &
                                    "[IDCodiceIva] ," &
                                    "[AliquotaIVA] ," &
                                    "'" & intIDAziendaCorrente & "'," &
                                    "'" & intIDTipoContatto & "'," &
                                    "'0' , " &
                                "(" & strPrzScontato & ") + ((" & strPrzScontato & ") * [AliquotaIva] / 100)  ," &
                                    "[TotaleImponibile] ," &
                                    "[TotaleImponibile] + [TotaleImposta] ," &
                                    "[EcoContributo] ," &
                                    "[Sconto1] ," &
                                    "[Sconto2] ," &
                                    "[Sconto3] ," &
                                    "[Sconto4] ," &
                                    "[Sconto5] ," &
                                    "[IDRiga] ," &
                                    "(SELECT Magazzino FROM TabMagazzini WHERE IDMagazzino = TabDocumenti_Dettaglio.IDMagazzino) ," &
                                "[IDTipoConto] ," &
                                "(SELECT Tipologia FROM Tab_TipoConto WHERE IDTipoConto = TabDocumenti_Dettaglio.IDTipoConto) ," &
                                    "'" & strOperazione & "'," &
                                    "[SerialeLotto] ," &
                                    "[Scadenza] ," &
                                    "[IDTipologiaArticolo] ," &
                                    "[IDTaglia] ," &
                                    "[Taglia] ," &
                                "[IDColore] ," &
                                "[Colore]," &
                                "[IdFornitoreRiferimento]," &
                                "[NomeFornitoreRiferimento]," &
                                "[DataProduzioneLotto]," &
                                "[CodProduzione]," &
                                "[Reso]," &
                                "[InVisione]," &
                                "[OperazioneArtInVisione], " &
                                "[TotImponibileRicavo], " &
                                "[IDFormato] " &
                                    "FROM" & "  TabDocumenti_Dettaglio " &
                                    "WHERE " &
                                        "TabDocumenti_Dettaglio.IDDocumento = '" & intIDDOc & "' AND " &
                                        "TabDocumenti_Dettaglio.Scarica = '" & bitScarica & "' AND " &
                                        "TabDocumenti_Dettaglio.IDArticolo <> 0 AND " &
                                        "TabDocumenti_Dettaglio.IDTipologiaArticolo <> 5 "
        '5= articolo istruzione

        Sql_ric_RIc_RIgo_Art = New SqlClient.SqlCommand(Sql_ric_Movimentazione, sql_Connessione)
        Dim dr As SqlClient.SqlDataReader
        Try
            dr = Sql_ric_RIc_RIgo_Art.ExecuteReader
        Finally
            sql_Connessione.Close()
        End Try

    End Sub
    Public Sub AggiungiRigaADataset()

        Dim dataRiga = dsDettagliEMovimenti.Tables("TabDocumenti_Dettaglio").NewRow
        dataRiga("Descrizione") = "ALFKI"
        dataRiga("Quantità") = "123"
        dsDettagliEMovimenti.Tables("TabDocumenti_Dettaglio").Rows.Add(dataRiga)

        dgDettagli.Refresh()

    End Sub


    Private Sub lnkCancellaDataSaldo_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkCancellaDataSaldo.LinkClicked
        Me.txtDataSaldoDoc.Text = ""
    End Sub

    Private Sub linkModDataSaldoDoc_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkModDataSaldoDoc.LinkClicked
        Dim f As New FrmAggDataSaldoDoc
        Dim strDataSaldoDOc As String
        Dim IntIdDoc As Integer
        IntIdDoc = Me.txtIDFattura.Text

        f.Owner = Me
        If Me.txtDataSaldoDoc.Text = "  /  /" Then
            strDataSaldoDOc = Nothing
        Else
            strDataSaldoDOc = Trim(Me.txtDataSaldoDoc.Text)
        End If

        f.Inizializza(Me, IntIdDoc, strDataSaldoDOc)
        f.ShowDialog()
    End Sub


    Public Sub InserisciPagamentorapido(ByVal inIDModPag As Integer)
        Me.txtBarcode.Focus()

        If dgDettagli.RowCount = False Then
            Exit Sub
        End If

        Dim Result As DialogResult

        If dgRatePagamenti.RowCount <> False Then
            Result = MessageBox.Show("Verranno cancellati tutti i pagamenti inseriti inseriti " & vbCrLf & "Vuoi proseguire?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If Result <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If

        Me.cmbPagamento.SelectedValue = inIDModPag
        InserisciRateInCollection(False, False)
        RicalcolaSaldoPagamenti()

    End Sub

    Private Sub btnPagRapido_Click(sender As Object, e As EventArgs) Handles btnPagRapido1.Click, btnPagRapido2.Click, btnPagRapido3.Click, btnPagRapido4.Click
        Me.txtBarcode.Focus()
        Try
            If CType(sender, Button).Tag = 0 Then Exit Sub
            Call InserisciPagamentorapido(CType(sender, Button).Tag)
            Me.txtBarcode.Focus()
        Catch ex As Exception
            MessageBox.Show("Errore durante l'inserimento del pagamento rapido." & vbCrLf & ex.Message,
                            "Pagamento rapido", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub ModificaMagazzinoInDg(ByVal intIDMag As Integer, ByVal Descriz As String, ByVal numRiga As Integer)
        '------------------------
        ' Sostituisce l'id magazzino rimuovendo quello dall'id dell'articolo TabArticoli perchè ogni riga dg può avere un IDMag diverso associato
        '------------------
        Try
            If numRiga < 0 OrElse numRiga >= dgDettagli.Rows.Count Then Exit Sub
            If dgDettagli.Rows(numRiga).IsNewRow Then Exit Sub

            '  ' Valori default e dichiarazioni
            Dim v_tipologiaArticolo As Integer = 0
            Dim v_idFornitoreRiferimento As Integer = 0
            Dim v_idArticolo As Integer = 0
            Dim v_taglia As String = ""
            Dim v_colore As String = ""
            Dim v_seriale As String = ""
            Dim v_data As Date? = Nothing
            Dim v_dataProduzione As Date? = Nothing

            ' ✅ Funzione locale per convertire valori di sicurezza
            Dim convertiIn As Func(Of Object, Integer) = Function(valore)
                                                             If valore Is Nothing OrElse IsDBNull(valore) Then Return 0
                                                             Try
                                                                 Return Convert.ToInt32(valore)
                                                             Catch
                                                                 Return 0
                                                             End Try
                                                         End Function

            Dim convertiStringa As Func(Of Object, String) = Function(valore)
                                                                 If valore Is Nothing OrElse IsDBNull(valore) Then Return ""
                                                                 Return Convert.ToString(valore).Trim()
                                                             End Function

            Dim convertiData As Func(Of Object, Date?) = Function(valore As Object) As Date?
                                                             If valore Is Nothing OrElse IsDBNull(valore) Then Return Nothing
                                                             If TypeOf valore Is Date Then
                                                                 Dim dteValore As Date = CDate(valore)
                                                                 If dteValore.Year < 1753 Then Return Nothing
                                                                 Return dteValore.Date
                                                             End If
                                                             Dim strValore As String = Convert.ToString(valore).Trim()
                                                             If strValore = "" OrElse strValore = "  /  /" OrElse strValore = "/  /" Then Return Nothing
                                                             Dim dteLetta As Date
                                                             If Date.TryParseExact(strValore, New String() {"dd/MM/yyyy", "d/M/yyyy", "dd-MM-yyyy", "d-M-yyyy", "yyyy-MM-dd", "yyyyMMdd"}, Globalization.CultureInfo.GetCultureInfo("it-IT"), Globalization.DateTimeStyles.None, dteLetta) Then
                                                                 If dteLetta.Year < 1753 Then Return Nothing
                                                                 Return dteLetta.Date
                                                             ElseIf Date.TryParse(strValore, dteLetta) Then
                                                                 If dteLetta.Year < 1753 Then Return Nothing
                                                                 Return dteLetta.Date
                                                             End If
                                                             Return Nothing
                                                         End Function

            ' ✅ Aggiornamento label magazzino nella riga
            If intIDMag = 0 Then
                Me.dgDettagli.Item(Me.nCol_Magazzino, numRiga).Value = "Magazzino" & "  (Apri...)"
            Else
                Me.dgDettagli.Item(Me.nCol_Magazzino, numRiga).Value = Descriz & "  (Apri...)"
            End If

            ' ✅ Salva l'ID magazzino nella colonna "colIDMagazzino"
            Me.dgDettagli.Item("colIDMagazzino", numRiga).Value = intIDMag

            '  ' Estrazione valori della riga
            v_tipologiaArticolo = convertiIn(Me.dgDettagli.Item(Me.ncol_IDTipologiaArt, numRiga).Value)
            v_idFornitoreRiferimento = convertiIn(Me.dgDettagli.Item(Me.ncol_IdFornRif, numRiga).Value)
            v_idArticolo = convertiIn(Me.dgDettagli.Item(Me.nCol_IDarticolo, numRiga).Value)
            v_taglia = convertiStringa(Me.dgDettagli.Item(Me.ncol_Taglia, numRiga).Value)
            v_colore = convertiStringa(Me.dgDettagli.Item(Me.ncol_Colore, numRiga).Value)
            v_seriale = convertiStringa(Me.dgDettagli.Item(Me.ncol_SerialeLotto, numRiga).Value)
            v_data = convertiData(Me.dgDettagli.Item(Me.ncol_DataScadLotto, numRiga).Value)
            v_dataProduzione = convertiData(Me.dgDettagli.Item(Me.nCol_DataProdLotto, numRiga).Value)

            ' ✅ Calcolo giacenza e aggiornamento colonna
            Me.dgDettagli.Item(Me.ncol_Giacenza, numRiga).Value = ModSQL_MOvimentazione.SQL_RicavaGiacenzaArticoloPerTipologiaArt(v_idArticolo, intIDMag, v_tipologiaArticolo, v_taglia, v_colore, v_seriale, v_data, v_dataProduzione, v_idFornitoreRiferimento, 0)
        Catch ex As Exception
            MessageBox.Show("Errore durante la modifica del magazzino in riga." & vbCrLf & ex.Message,
                            "Modifica magazzino", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub ModificaFornitoreRifInDg(ByVal intIDFornitoreRIf As Integer, ByVal strFornitoreRif As String, ByVal numRiga As Integer)
        '------------------------
        ' Sostituisce l'id fornitore rif rimuovendo quello dall'id dell'articolo TabArticoli perchè ogni riga dg può avere un IDforn associato diverso associato
        '------------------
        If intIDFornitoreRIf = 0 Then
            Me.dgDettagli.Item("NomeFornitoreRif", numRiga).Value = ""
        Else
            Me.dgDettagli.Item("NomeFornitoreRif", numRiga).Value = strFornitoreRif
        End If
        Me.dgDettagli.Item("IdFornRiferimento", numRiga).Value = intIDFornitoreRIf

    End Sub
    Public Sub MOdificaAliquotaInDg(ByVal int_IDCodIva As Integer, ByVal DescrAliqIva As String, ByVal numRiga As Integer)

        If int_IDCodIva = 0 Then
            Me.dgDettagli.Item(nCol_AliquotaIVA, numRiga).Value = "Scegliere Aliquota"
        Else
            Me.dgDettagli.Item(nCol_AliquotaIVA, numRiga).Value = DescrAliqIva + "  (Apri...)"
        End If
        Me.dgDettagli.Item(nCol_IDCodIva, numRiga).Value = int_IDCodIva

        Dim decPrezzoALiv As Decimal
        decPrezzoALiv = Modulo_IvaPredefinita.CalcoloIVA(CType(Me.dgDettagli.Item(Me.nCol_PrzUnit4dec, numRiga).Value, Decimal), int_IDCodIva)
        Me.dgDettagli.Item(Me.ncol_PrzIvaIncl, numRiga).Value = decPrezzoALiv
        CalcoliInDettagli(numRiga)
    End Sub

    Public Sub ModificaTipoContoInDg(ByVal intID As Integer, ByVal Descriz As String, ByVal numRiga As Integer)

        If intID = 0 Then
            Me.dgDettagli.Item(Me.ncol_TipoConto, numRiga).Value = "Tipo di Conto" & "  (Apri...)"
        Else
            Me.dgDettagli.Item(Me.ncol_TipoConto, numRiga).Value = Descriz & "  (Apri...)"
        End If
        Me.dgDettagli.Item(Me.nCol_IDTipoConto, numRiga).Value = intID
    End Sub

    Public Sub ModificaListiniInDg(ByVal intIDArt As Integer, ByVal int_Listino As Integer, ByVal numRiga As Integer)
        Dim decPrezzoAl As Decimal
        Dim decPrezzoIvaIncl As Decimal
        Dim DsDatiListiniArticolo As DataSet
        Dim decPrezzo As Decimal

        '****************************
        'recupero all'articolo i prezzi del listino
        '****************************
        DsDatiListiniArticolo = SQL_TabListiniPrezzi(intIDArt, int_Listino)
        For k = 0 To DsDatiListiniArticolo.Tables(0).Rows.Count - 1

            decPrezzoAl = DsDatiListiniArticolo.Tables(0).Rows(k).Item("Prezzo")
            decPrezzoIvaIncl = DsDatiListiniArticolo.Tables(0).Rows(k).Item("PrezzoIvato")


            Me.dgDettagli.Item(Me.nCol_PrzUnit4dec, numRiga).Value = decPrezzoAl

            Me.dgDettagli.Item(Me.nCol_PrzIvaEscl, numRiga).Value = decPrezzoAl
            Me.dgDettagli.Item(Me.ncol_PrzIvaIncl, numRiga).Value = decPrezzoIvaIncl
        Next

        If int_Listino = 0 Then
            Me.dgDettagli.Item(Me.ncol_ModListino, numRiga).Value = "Nessun Listino"
        Else
            Me.dgDettagli.Item(Me.ncol_ModListino, numRiga).Value = RicavaNomeListino(int_Listino) + "  (Apri...)"
        End If


        Me.dgDettagli.Item(Me.nCol_Listino, numRiga).Value = int_Listino
        CalcoliInDettagli(numRiga)

        decPrezzo = CType(Me.dgDettagli.Item(Me.nCol_PrzIvaEscl, numRiga).Value, Decimal) ' era prezzoUnit
        '---------------------
        '  troncatura decimali prezzo unitario
        '----------------
        Me.txtValoreCella.Text = FormatNumber(CType(decPrezzo, Decimal), SQL_intNumDecPrz)
        '  ricostruzione della sottostringa decimale (motivi di visualizzazione)
        Me.dgDettagli.Item(Me.nCol_PrzIvaEscl, numRiga).Value = FormatNumber(Me.txtValoreCella.Text, SQL_intNumDecPrz())
    End Sub
    Public Function verificaInsDataScadenzaLottoSuRiga(ByVal numRiga As Integer) As Boolean

        If IsDBNull(Me.dgDettagli.Item(Me.ncol_IDTipologiaArt, numRiga).Value) = False Then
            If Me.dgDettagli.Item(Me.ncol_IDTipologiaArt, numRiga).Value = 2 Then
                If ver_InserimentoData.VerificaInserimentoData(CType(Me.dgDettagli.Item(Me.ncol_DataScadLotto, numRiga).Value, String)) = False Then
                    MessageBoxAutoClose.Show("Data Scadenza Lotto errata", "Attenzione")
                    Me.dgDettagli.Columns("SerialeLotto").Visible = True
                    Me.dgDettagli.Columns("DataScadLotto").Visible = True
                    Me.dgDettagli.Item(Me.ncol_DataScadLotto, numRiga).Selected = True
                    '-------------------------------
                    Return False

                Else
                    Return True

                End If
            Else
                Return True
            End If
        Else
            Return True
        End If


    End Function


End Class
