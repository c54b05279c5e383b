Imports System.Data.SqlClient
Imports Bukimedia.PrestaSharp.Factories
Imports Bukimedia.PrestaSharp.Entities
Imports Bukimedia.PrestaSharp.Extensions
Imports ClosedXML.Excel
Imports System.Runtime.InteropServices
Imports GalsaNor.ModuloListini
Imports Saraff.Twain

Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets ARTICOLI.QtàImpegnata for one article to the sum of QtaDaConsegnare over all detail
    ''' rows with IDTipoDocumento 5 for that article. It recomputes the value from scratch rather
    ''' than adjusting it: rows of 3 and 4 give 7. With no such row, SQL SUM yields NULL, so the
    ''' column becomes NULL rather than 0.
    ''' </summary>
    Sub AggiornaQTAImpegnataPerIDArt(ByVal intIDArticolo As Integer)
        Dim strsql As String
        strsql = "UPDATE ARTICOLI SET [QtàImpegnata] = (SELECT SUM(QtaDaConsegnare) AS [Qtàimpegnata] FROM  TabDocumenti_Dettaglio WHERE (IDArticolo = " & intIDArticolo & ") AND (IDTipoDocumento = 5)) WHERE (IDArticolo = " & intIDArticolo & ")"
        VariabiliGlobali.cl._sql_comando(strsql, "")
    End Sub

    ''' <summary>
    ''' Procedura di Aggiornamento Movimenti del Carico Scarico nella Tabella "MovimentazioneArticoli" 
    ''' Questo è una duplicato di ScriviNeiMovimenti nel modulo Modulo_GestioneMovimentiDiMagazzino
    ''' Se si modifica questa procedure occorre modificare anche quest'altra
    ''' </summary>
    ''' <param name="intIDDOc">ID Documento</param>
    ''' <param name="strTipoMovimento">Tipo Movimento ("CARICO" o "SCARICO")</param>
    ''' <param name="intIDAnagrafica">ID Anagrafica</param>
    ''' <param name="strRagSocCL">Ragione Sociale del Contatto</param>
    ''' <param name="strDescrizioneDoc">Descrizione del Documento</param>
    ''' <param name="intIDUtenteCorrente">ID Utente che genera il movimento</param>
    ''' <param name="intIDTipoContatto">ID Tipo di Contatto 1= Cliente 2=Fornitore</param>
    ''' <param name="dteDataOperazione">Data dell'Operazione</param>
    ''' <remarks>NON KIT</remarks>
    Sub procedAggMovimenti(ByVal intIDDOc As Integer, ByVal strTipoMovimento As String, ByVal intIDAnagrafica As Integer, _
                           ByVal strRagSocCL As String, ByVal strDescrizioneDoc As String, ByVal intIDUtenteCorrente As Integer, _
                           ByVal intIDTipoContatto As Integer, ByVal dteDataOperazione As Date)

        ' Declared outside the Try so the Catch block can show the text of the statement that
        ' failed.
        Dim strSQL As String = ""

        Try
            ' Always True here, so only detail rows whose movement flag column is set produce a
            ' movement.
            Dim bitMovimenta As Boolean = True
            ' Read once per call and passed as a bit parameter. The CASE expression then decides
            ' conversion row by row, together with each article's own settings.
            Dim applicaConversioneScarico As Boolean = DocumentoAbilitaConversioneScaricoMagazzino()

            Dim strCampoMovimento As String
            ' Documents of type 12 are filtered on the Carica column of the detail rows, every
            ' other type on Scarica. The column name is concatenated into the WHERE clause, so it
            ' must stay one of these fixed literals.
            If intTipoDocumento = eTipoDoc.notediAccredito Then
                strCampoMovimento = "D.Carica"
            Else
                strCampoMovimento = "D.Scarica"
            End If

            Dim strCaricato As String
            Dim strScaricato As String
            ' Any value other than "SCARICO" is treated as a load: the quantity goes to Caricato
            ' and Scaricato is 0. For an unload the quantity is converted only when the document
            ' allows it, the article has ScaricoMagazzinoConConversioneUM set and the factor is
            ' positive. Example: 3 units with factor 12 write 36, while a missing article (nulls
            ' from the LEFT JOIN) or a zero factor keeps 3.
            If strTipoMovimento = "SCARICO" Then
                strCaricato = "0"
                strScaricato = "CASE WHEN @ApplicaConversioneScarico = 1 AND ISNULL(A.ScaricoMagazzinoConConversioneUM, 0) = 1 AND ISNULL(A.FattoreConversioneScarico, 0) > 0 THEN D.Quantità * A.FattoreConversioneScarico ELSE D.Quantità END"
            Else
                strCaricato = "D.Quantità"
                strScaricato = "0"
            End If

            ' The net unit price applies the five line discounts in cascade, each on the previous
            ' result, not summed: 100 with Sconto1 10 and Sconto2 5 gives 100 × 0.9 × 0.95 = 85.5.
            ' The 100.0 literals keep the division out of integer arithmetic.
            Dim strPrezzoEffettivo As String = "(((((D.PrezzoUnitario * (1 - (D.Sconto1 / 100.0))) * (1 - (D.Sconto2 / 100.0))) * (1 - (D.Sconto3 / 100.0))) * (1 - (D.Sconto4 / 100.0))) * (1 - (D.Sconto5 / 100.0)))"

            ' Adds VAT to the already discounted price: 85.5 with AliquotaIva 22 gives 85.5 +
            ' 18.81 = 104.31. The net expression is repeated as text, so it appears twice in the
            ' statement.
            Dim strPrezzoIvato As String = "(" & strPrezzoEffettivo & " + ((" & strPrezzoEffettivo & " * D.AliquotaIva) / 100.0))"

            ' Dates earlier than the lower bound of SQL Server's datetime type become NULL, so no
            ' value that type cannot hold is copied into MovimentazioneArticoli.
            Dim strScadenzaSelect As String = "CASE WHEN D.Scadenza IS NULL THEN NULL " &
                                              "WHEN D.Scadenza < CONVERT(datetime, '17530101', 112) THEN NULL " &
                                              "ELSE D.Scadenza END"

            ' Same guard, applied to the lot production date.
            Dim strDataProduzioneLottoSelect As String =
                "CASE WHEN D.DataProduzioneLotto IS NULL THEN NULL " &
                "WHEN D.DataProduzioneLotto < CONVERT(datetime, '17530101', 112) THEN NULL " &
                "ELSE D.DataProduzioneLotto END"

            'INSERISCE I DATI DELL'ARTICOLO NELLA TABELLA MOVIMENTAZIONI
            strSQL = "INSERT INTO MovimentazioneArticoli " &
                     "([DataOperazione],[IDcategorie],[categoria],[IDArticolo],[CodiceArticolo],[Descrizione],[IDAnagrafica],[RagSociale_DescNominativo]," &
                     "[Caricato],[Scaricato],[PrezzoUnitario],[IDRegistro],[Causale],[AnnoDocumento],[percRicarico],[IDListino]," &
                     "[IDDocumento],[IDTipoDoc],[IDMagazzino],[IDArtAssemblato],[IDUtente],[IDAliqIva],[AliqIva],[IDAzienda],[TipoContatto]," &
                     "[QtaInArrivo],[PrzUnitarioIvato],[ImportoTotale],[ImportoTotIvato],[EcoContributo]," &
                     "[Sconto1],[Sconto2],[Sconto3],[Sconto4],[Sconto5],[IDDettDoc]," &
                     "[Magazzino],[IDTipoConto],[TipologiaConto],[TipoMovimento]," &
                     "[SerialeLotto],[Scadenza],[IDTipologiaArticolo]," &
                     "[IDTaglia],[Taglia],[IDColore],[Colore],[IdFornitoreRiferimento]," &
                     "[NomeFornitoreRiferimento],[DataProduzioneLotto],[CodProduzione],[Reso],[InVisione],[OperazioneArtInVisione],[TotImponibileRicavo],[IDFormato])" &
                     " SELECT @DataOperazione, D.IDcategorie, D.categoria, D.IDArticolo, D.CodiceArticolo, D.Descrizione," &
                     " @IDAnagrafica, @RagSocCL, " & strCaricato & ", " & strScaricato & ", " & strPrezzoEffettivo & ", 0, @Causale, D.AnnoDocumento," &
                     " D.percRicarico, D.Listino, D.IDDocumento, D.IDTipoDocumento, D.IDMagazzino, 0, @IDUtente, D.IDCodiceIva, D.AliquotaIVA," &
                     " @IDAzienda, @TipoContatto, 0, " & strPrezzoIvato & ", D.TotaleImponibile, D.TotaleImponibile + D.TotaleImposta, D.EcoContributo," &
                     " D.Sconto1, D.Sconto2, D.Sconto3, D.Sconto4, D.Sconto5, D.IDRiga," &
                     " (SELECT M.Magazzino FROM TabMagazzini M WHERE M.IDMagazzino = D.IDMagazzino), D.IDTipoConto, (SELECT TC.Tipologia FROM Tab_TipoConto TC WHERE TC.IDTipoConto = D.IDTipoConto), @TipoMovimento, D.SerialeLotto, " & strScadenzaSelect & "," &
                     " D.IDTipologiaArticolo, D.IDTaglia, D.Taglia, D.IDColore, D.Colore, D.IdFornitoreRiferimento," &
                     " D.NomeFornitoreRiferimento, " & strDataProduzioneLottoSelect & ", D.CodProduzione, D.Reso, D.InVisione, D.OperazioneArtInVisione, D.TotImponibileRicavo, D.IDFormato" &
                     " FROM TabDocumenti_Dettaglio D" &
                     " LEFT JOIN ARTICOLI A ON A.IDArticolo = D.IDArticolo" &
                     " WHERE D.IDDocumento = @IDDocumento AND " & strCampoMovimento & " = @Movimenta AND D.IDArticolo <> 0 AND D.IDTipologiaArticolo <> 5"

            ' One INSERT ... SELECT copies every qualifying detail row of the document in a single
            ' statement. Header values (date, contact, causale, user, company, movement type) come
            ' from parameters and are identical on every row. The warehouse name and account type
            ' are looked up per row by subqueries. Rows with IDArticolo 0 or IDTipologiaArticolo 5
            ' are skipped.
            Using connessione As New SqlConnection(DB_connessione.GetConnectionString())
                Using cmd As New SqlCommand(strSQL, connessione)
                    ' Only the date part is stored, so all movements from one save share the same
                    ' time, midnight of the operation date.
                    cmd.Parameters.Add("@DataOperazione", SqlDbType.DateTime).Value = dteDataOperazione.Date
                    cmd.Parameters.Add("@IDAnagrafica", SqlDbType.Int).Value = intIDAnagrafica
                    ' A null name or description is replaced with an empty string, so the
                    ' parameter always carries a value.
                    cmd.Parameters.Add("@RagSocCL", SqlDbType.NVarChar).Value = If(strRagSocCL Is Nothing, "", strRagSocCL)
                    cmd.Parameters.Add("@Causale", SqlDbType.NVarChar).Value = If(strDescrizioneDoc Is Nothing, "", strDescrizioneDoc)
                    cmd.Parameters.Add("@IDUtente", SqlDbType.Int).Value = intIDUtenteCorrente
                    cmd.Parameters.Add("@IDAzienda", SqlDbType.Int).Value = VariabiliGlobali.intIDAziendaCorrente
                    cmd.Parameters.Add("@TipoContatto", SqlDbType.Int).Value = intIDTipoContatto
                    cmd.Parameters.Add("@TipoMovimento", SqlDbType.NVarChar).Value = strTipoMovimento
                    cmd.Parameters.Add("@IDDocumento", SqlDbType.Int).Value = intIDDOc
                    cmd.Parameters.Add("@Movimenta", SqlDbType.Bit).Value = bitMovimenta
                    cmd.Parameters.Add("@ApplicaConversioneScarico", SqlDbType.Bit).Value = applicaConversioneScarico

                    connessione.Open()
                    ' The affected row count is not read. A document with no qualifying rows
                    ' inserts nothing and raises no error.
                    cmd.ExecuteNonQuery()
                End Using
            End Using

        Catch ex As Exception
            ' The error is shown and swallowed, so the caller carries on with its remaining steps
            ' even when no movement was written.
            MessageBox.Show("Errore in procedAggMovimenti:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & "SQL:" & vbCrLf & strSQL)
        End Try

    End Sub

    ''' <summary>
    ''' Saves edits to an existing document in a fixed order. Validations come first, and each can
    ''' stop the save before anything is written. Then the header is updated, and the code checks
    ''' that the database took the new date. Next, details, movements, payments, linked-document
    ''' references and commissions are deleted and rewritten. Finally the calling form is refreshed
    ''' and the editing state is reset. Any exception closes the wait window and is reported, but
    ''' steps already run are not undone.
    ''' </summary>
    Sub ModificaDocumento(ByVal intIDDoc As Integer)

        Try


            ' Runs before the row-count check, on the rows currently in the grid.
            Update_nPos_inRow()

            ' An empty grid stops the save before any read or write.
            If Me.dgDettagli.RowCount = 0 Then
                MessageBoxAutoClose.Show("Non sono presenti i dettagli del documento! Impossibile salvare!", "attenzione")
                Exit Sub
            End If

            Dim dteDataSaldoDoc As Nullable(Of Date) = Nothing
            ' The settlement date is read now and used at the end by
            ' SQL_AggiornaDataSaldoTotNeiDoc; a failed read stops the save.
            If Not TryLeggiDataSaldoDocumento(dteDataSaldoDoc) Then
                Exit Sub
            End If

            Dim dteDataDocDOBOriginale As Date
            ' Loads the date currently stored for the document. Comparing it with the form date
            ' below tells whether the user changed the date, ignoring the time.
            If Not TryLeggiDataDocumentoDatabase(intIDDoc, dteDataDocDOBOriginale) Then
                Exit Sub
            End If

            Dim dteDataDoc As Date = Me.DataDoc.Value.Date
            Dim bitDataCambiata As Boolean = dteDataDocDOBOriginale.Date <> dteDataDoc.Date

            ' When the option is enabled, generating an order from under-stock articles can change
            ' the grid, so the row count is checked again. Otherwise only the under-stock check
            ' runs.
            If _VisStatoCheckBox("chkGenOrdineArtSottoscorta", intTipoDocumento) = True Then
                GeneraOrdineDaArtSottoscorta(False)

                If Me.dgDettagli.RowCount = 0 Then
                    MessageBoxAutoClose.Show("Non sono presenti articoli! Impossibile salvare!", "attenzione")
                    Exit Sub
                End If
            Else
                'Aggiunto il controllo degli articoli sottoscorta
                VerificaSottoscorta()
            End If

            ' Gets both the stored and the new date so a change of year can be handled or refused
            ' before anything is saved.
            If Not GestisciCambioAnnoDocumento(dteDataDocDOBOriginale, dteDataDoc) Then
                Exit Sub
            End If

            ' A True result stops the save before any write.
            If VerificaEsistNumDoc() = True Then Exit Sub

            '----------------------------------------------------
            'MODIFICA DEL 17/01/2019
            '----------------------------------------------------
            If bitDataCambiata = True Then
                ' Only for document types 1 and 2, and only when the date changed, the user may
                ' align the transport start date. The control is read later, so the choice takes
                ' effect in this same save.
                If intTipoDocumento = eTipoDoc.Ddt OrElse intTipoDocumento = eTipoDoc.Fatture Then
                    If MessageBox.Show("È stata modificata la data del documento." & vbCrLf &
                           "Si desidera aggiornare anche la data di trasporto?", "Modifica data documento",
                           MessageBoxButtons.YesNo,
                           MessageBoxIcon.Information) = System.Windows.Forms.DialogResult.Yes Then
                        Me.dteInizioTrasporto.Value = dteDataDoc.Date
                    End If

                End If
            End If
            '----------------------------------------------------

            If Not GestisciAggiornamentoRatePrimaDelSalvataggio(intIDDoc, bitDataCambiata) Then
                Exit Sub
            End If

            '--------------------------------------------------
            '----------------------------------------------------
            'MODIFICA DEL 07/01/2013
            '----------------------------------------------------
            If Not SalvaDocConPrezziIvati() Then
                Exit Sub
            End If

            ' The document number joins txtNumDoc, txtNumerazAnno and cmbNr2, each trimmed. "15",
            ' "/A" and an empty box give "15/A", because Trim of Nothing returns an empty string.
            Dim lungNum2 As Long = VerificaLunghezzaNulla.Len2(Me.cmbNr2.Text)
            Dim num1 As String 'lettera
            Dim num2 As String 'n°
            If lungNum2 = 0 Then
                num2 = Nothing
            Else
                num2 = Trim(Me.cmbNr2.Text)
            End If
            num1 = Trim(Me.txtNumerazAnno.Text)

            Dim strNumDocumento As String = Trim(Me.txtNumDoc.Text) & num1 & Trim(num2)

            Dim strRifOrdineCliente As String = Trim(Me.txtRifOrdineCliente.Text).ToString

            ImpostaRitAccTrue_False()

            Dim dteDataDocumento As Date = Me.DataDoc.Value.Date
            Dim dteDataInizioTrasporto As Date = Me.dteInizioTrasporto.Value.Date

            Dim strDataDoc As String = DataPerDescrizione(dteDataDocumento)
            Dim strDataInizioTrasporto As String = DataPerDescrizione(dteDataInizioTrasporto)

            ' The year comes from the new date. A document moved to another year gets it in the
            ' header and, through AggiornaAnnoNelleRigheDettaglio, in its detail rows.
            intAnnoDocumento = Convert.ToInt32(dteDataDocumento.Year) 'Modifica del 16/04/2013
            ' There is no empty check here. An empty or non-numeric contact ID throws, and the
            ' outer handler reports it before any write.
            intIDCliente = Convert.ToInt32(Me.txtIDAnagrafica.Text)

            Dim intIDPagamento As Integer
            Dim lunghPag As Long = VerificaLunghezzaNulla.Len2(Me.cmbPagamento.Text)
            If lunghPag = 0 Then
                intIDPagamento = 0
            Else
                intIDPagamento = Convert.ToInt32(Me.cmbPagamento.SelectedValue)
            End If

            Dim dblAcconto As Decimal
            If VerificaLunghezzaNulla.Len2(Me.txtAcconto.Text) = 0 Then
                dblAcconto = Convert.ToDecimal(0)
            Else
                dblAcconto = Convert.ToDecimal(Me.txtAcconto.Text)
            End If

            Dim dblSconto As Single
            If VerificaLunghezzaNulla.Len2(Me.txtScontoTot.Text) = 0 Then
                dblSconto = 0
            Else
                dblSconto = Convert.ToSingle(Me.txtScontoTot.Text)
            End If

            Dim IDAgente As Integer
            Dim lungh As Long = VerificaLunghezzaNulla.Len2(Me.txtIDAgente.Text)
            If lungh = 0 Then
                IDAgente = 0
            Else
                IDAgente = Convert.ToInt32(Me.txtIDAgente.Text)
            End If

            ' Assigning Nothing to a Decimal gives 0, so an empty field is saved as zero, like the
            ' explicit zeros elsewhere.
            Dim dblIVASpese As Decimal
            If VerificaLunghezzaNulla.Len2(Me.txtAliqIvaSpesa.Text) = 0 Then
                dblIVASpese = Nothing
            Else
                dblIVASpese = Convert.ToDecimal(Me.txtAliqIvaSpesa.Text)
            End If

            Dim dblSpese As Decimal
            If VerificaLunghezzaNulla.Len2(Me.txtImportoSpese.Text) = 0 Then
                dblSpese = Nothing
            Else
                dblSpese = Convert.ToDecimal(Me.txtImportoSpese.Text)
            End If


            Dim valPercAcconto As Single
            Dim lunghPercAcconto As Long = VerificaLunghezzaNulla.Len2(Me.txtPercRitAcconto.Text)
            If lunghPercAcconto = 0 Then
                valPercAcconto = 0
            Else
                valPercAcconto = Convert.ToSingle(Me.txtPercRitAcconto.Text)
            End If

            Dim valPercAccSuImp As Single
            Dim lunghPerc2 As Long = VerificaLunghezzaNulla.Len2(Me.txtPercRitAccSuImp.Text)
            If lunghPerc2 = 0 Then
                ' Unlike the other percentages, an empty field here defaults to 100, not 0.
                valPercAccSuImp = 100
            Else
                valPercAccSuImp = Convert.ToSingle(Me.txtPercRitAccSuImp.Text)
            End If

            Dim dblNettoAPagare As Decimal
            If VerificaLunghezzaNulla.Len2(Me.txtNettoAPagare.Text) = 0 Then
                dblNettoAPagare = Nothing
            Else
                dblNettoAPagare = Convert.ToDecimal(Me.txtNettoAPagare.Text)
            End If

            Dim dblScaduto As Decimal 'Modifica del 6/12/2013
            If VerificaLunghezzaNulla.Len2(Me.txtDaSaldare.Text) = 0 Then
                dblScaduto = Nothing
            Else
                dblScaduto = Convert.ToDecimal(Me.txtDaSaldare.Text)
            End If

            Dim valSaldato As Decimal 'Modifica del 6/12/2013
            If VerificaLunghezzaNulla.Len2(Me.txtSaldato.Text) = 0 Then
                valSaldato = Convert.ToDecimal(0)
            Else
                valSaldato = Convert.ToDecimal(Me.txtSaldato.Text)
            End If

            Dim bitLiquidato As Boolean
            ' An amount still due that is zero or negative marks the document as settled. An empty
            ' box gives 0, so bitLiquidato is True; 0.01 leaves it False.
            If dblScaduto <= 0 Then
                bitLiquidato = True
            Else
                bitLiquidato = False
            End If

            Dim intIDBanca As Integer
            If VerificaLunghezzaNulla.Len2(Me.txtIDBancaNs.Text) = 0 Then
                intIDBanca = 0
            Else
                intIDBanca = Convert.ToInt32(Me.txtIDBancaNs.Text)
            End If

            Dim valPercentualeRitAccontoSuImp As Single 'Modifica del 12/09/2013
            If VerificaLunghezzaNulla.Len2(Me.txtRitAccontoSuImp.Text) = 0 Then
                valPercentualeRitAccontoSuImp = Nothing
            Else
                valPercentualeRitAccontoSuImp = Convert.ToSingle(Me.txtRitAccontoSuImp.Text)
            End If

            Dim idTipologiaCliente As Integer
            If VerificaLunghezzaNulla.Len2(Me.txtIDTipologiaSoggetto.Text) = 0 Then
                idTipologiaCliente = 0
            Else
                idTipologiaCliente = Convert.ToInt32(Me.txtIDTipologiaSoggetto.Text)
            End If


            Dim tipoVendita As Integer
            If VerificaLunghezzaNulla.Len2(Me.txtTipoContatto.Text) = 0 Then
                tipoVendita = 0
            Else
                tipoVendita = Convert.ToInt32(Me.txtTipoContatto.Text)
            End If

            ' The three totals are converted without an empty check. An empty or malformed box
            ' throws, and the save is reported as failed before any write.
            Dim Imponibile As Decimal
            Imponibile = Convert.ToDecimal(Me.txtTotImponibile.Text)

            Dim IVA As Decimal
            IVA = Convert.ToDecimal(Me.txtTotIVA.Text)

            Dim LordoIvato As Decimal
            LordoIvato = Convert.ToDecimal(Me.txtTotIvato.Text)

            Dim TotalePrevCosto As Decimal
            If VerificaLunghezzaNulla.Len2(Me.txtTotCosto.Text) = 0 Then
                TotalePrevCosto = Nothing
            Else
                TotalePrevCosto = Convert.ToDecimal(Me.txtTotCosto.Text)
            End If

            Dim TotalePrevRicavo As Decimal
            If VerificaLunghezzaNulla.Len2(Me.txtTotRicavo.Text) = 0 Then
                TotalePrevRicavo = Nothing
            Else
                TotalePrevRicavo = Convert.ToDecimal(Me.txtTotRicavo.Text)
            End If

            Dim TotaleVenduto As Decimal
            If VerificaLunghezzaNulla.Len2(Me.txtTotVenduto.Text) = 0 Then
                TotaleVenduto = Nothing
            Else
                TotaleVenduto = Convert.ToDecimal(Me.txtTotVenduto.Text)
            End If

            Dim TotalePercRicavo As Decimal
            If VerificaLunghezzaNulla.Len2(Me.txtTotPercRIcavo.Text) = 0 Then
                TotalePercRicavo = Nothing
            Else
                ' The percent sign is stripped before conversion, so "12.5%" becomes 12.5, read
                ' with the current culture's decimal separator.
                TotalePercRicavo = Convert.ToDecimal(Me.txtTotPercRIcavo.Text.Replace("%", ""))
            End If

            ' For type 12 the revenue figures are discarded and saved as 0.
            If intTipoDocumento = eTipoDoc.notediAccredito Then 'Modifica del 14/06/2017
                TotalePrevRicavo = Nothing
                TotaleVenduto = Nothing
                TotalePercRicavo = Nothing
            End If

            ' Both commission percentages reach SQL_ModificaDoc as 0.
            Dim valPercProv As Single = Nothing
            Dim valPercSecondaProv As Single = Nothing

            strDescrizioneDocumento = strNomeDocumento & " N° " & strNumDocumento & " (" & Trim(Me.txtNomInModifica.Text) & ")  - del " & strDataDoc
            'Modifica del 27/02/2013
            If verificaInsDataScadenzaLotto() = False Then Exit Sub

            ' The time parts are zero-padded: 9:05:03 gives "09:05:03", and that text is the
            ' stored registration time.
            Dim data As Date = Now

            Dim strOra As String
            Dim strMn As String
            Dim strSec As String
            strOra = data.Hour.ToString("00")
            strMn = data.Minute.ToString("00")
            strSec = data.Second.ToString("00")

            Me.dteOra.Text = strOra & ":" & strMn & ":" & strSec
            Dim strOraRegistraz As String = Me.dteOra.Text
            Me.Cursor = Cursors.WaitCursor
            ' From here on, every exit must restore the cursor and close this window, as the early
            ' returns below and the Catch block do.
            Attendere.Show()

            Dim strIdentificativoCassa As String = Trim(_IdentificativoCASSA())

            Dim intCatCliente As Integer = SQL_RecuperaIDCategoriaCliente(intIDCliente) 'Modifica del 15/05/2014

            Dim intIvaSospesa As Boolean = Me.opzIvaSospesa.Checked
            Dim intOpzIvaPerCassa As Boolean = Me.opzIvaPerCassa.Checked

            Dim lunghCdc As Long = VerificaLunghezzaNulla.Len2(Me.cmbCentriDiCosto.Text)

            ' Nothing on an Integer is 0, so no selection saves cost centre 0. The same holds for
            ' warehouse, nominative and spesa below.
            Dim idCDC As Integer = Nothing
            If lunghCdc = 0 Then
                idCDC = Nothing
            Else
                idCDC = Convert.ToInt32(Me.cmbCentriDiCosto.SelectedValue)
            End If

            Dim lunghMag As Long = VerificaLunghezzaNulla.Len2(cmbMagazzino.Text)

            Dim idMagazzinoDoc As Integer = Nothing
            If lunghMag = 0 Then
                idMagazzinoDoc = Nothing
            Else
                idMagazzinoDoc = Convert.ToInt32(Me.cmbMagazzino.SelectedValue)
            End If

            CalcNumColli() 'Modifica del 18/03/2014

            Dim strCausale As String = Trim(Me.cmbCausale.Text)

            Dim strLibero1 As String = Trim(Me.txtLibero1.Text)
            Dim strLibero2 As String = Trim(Me.txtLibero2.Text)
            Dim strLibero3 As String = Trim(Me.txtLibero3.Text)


            Dim intIDNominativo As Integer
            Dim lunghNom As Long = VerificaLunghezzaNulla.Len2(Me.txtIDNominativoAssociatoAlDoc.Text)
            If lunghNom = 0 Then
                intIDNominativo = Nothing
            Else
                intIDNominativo = Convert.ToInt32(Me.txtIDNominativoAssociatoAlDoc.Text)
            End If

            ' Declared Integer, so the Decimal read from the text box is converted back to an
            ' integer on assignment.
            Dim strIDSpesa As Integer = Nothing
            Dim lunghspesa As Long = VerificaLunghezzaNulla.Len2(Me.txtIdSpesa.Text)
            If lunghspesa = 0 Then
                strIDSpesa = Nothing
            Else
                strIDSpesa = Convert.ToDecimal(Me.txtIdSpesa.Text)
            End If

            '------------------------------------------
            ' Aggiorna l'anno in tutte le righe dettaglio
            '------------------------------------------
            If Not AggiornaAnnoNelleRigheDettaglio(intAnnoDocumento) Then
                Me.Cursor = Cursors.Default
                If Not Attendere.IsDisposed Then Attendere.Close()
                Return
            End If
            '------------------------------------------ 

            SQL_ModificaDoc(intIDDoc, intTipoDocumento, strTipoFatt, intIDCliente, tipoVendita, idTipologiaCliente, _
                            Trim(Me.txtRagSoc_D.Text), Trim(Me.txtIndirizzo_D.Text), Trim(Me.txtCittà_D.Text), _
                    Trim(Me.txtProvincia_D.Text), Trim(Me.txtCap_D.Text), Trim(Me.cmbNazione_D.Text), _
                    Trim(Me.txtPIVA_D.Text), Trim(Me.txtCF_D.Text), Trim(Me.txtRagSociale_D2.Text), _
                    Trim(Me.txtIndirizzo_D2.Text), Trim(Me.txtCittà_D2.Text), Trim(Me.txtProvincia_D2.Text), _
                    Trim(Me.txtCap_D2.Text), Trim(Me.cmbNazione_D2.Text), 0, Convert.ToInt32(Trim(Me.txtNumDoc.Text)), _
                    num2, strNumDocumento, intAnnoDocumento, dteDataDocumento, Me.cmbPagamento.Text, Trim(Me.cmbAMezzo.Text), strCausale, _
                Trim(Me.cmbPorto.Text), Trim(Me.txtVettore.Text), Trim(Me.cmbAspetto.Text), Trim(Me.txtNumColli.Text), dblSconto, _
                Imponibile, IVA, LordoIvato, dblNettoAPagare, _
                Trim(Me.txtPeso.Text), Trim(Me.txtNoteGeneriche.Text), dteDataInizioTrasporto, Trim(Me.txtOraTrasporto.Text), _
                intIDPagamento, intIDUtenteConnesso, IDAgente, Trim(Me.txtSpesa.Text), dblIVASpese, _
                dblSpese, Trim(Me.cmbNotePieDiPagina.Text), TotalePrevCosto, TotalePrevRicavo, valPercAcconto, valPercAccSuImp, _
                valPercentualeRitAccontoSuImp, valPercProv, valPercSecondaProv, _
                valSaldato, dblScaduto, dblAcconto, bitLiquidato, "", Nothing, "", Nothing, strIdentificativoCassa, strOraRegistraz _
                , False, intCatCliente, intIvaSospesa, intOpzIvaPerCassa, idCDC, strRifOrdineCliente, intIDBanca, idMagazzinoDoc, intIDNominativo, _
                TotaleVenduto, TotalePercRicavo, Me.opzInsPrzIvato.Checked, strLibero1, strLibero2, strLibero3, strIDSpesa, Trim(Me.txtCodNominativoCommittente.Text))

            ' The header is already written, but dependent rows are rewritten only if the stored
            ' date now equals the saved one. Otherwise the user is told, and the old details,
            ' movements and payments stay as they were.
            If Not VerificaDataDocumentoSalvata(intIDDoc, dteDataDocumento) Then
                Me.Cursor = Cursors.Default
                If Not Attendere.IsDisposed Then Attendere.Close()
                MessageBox.Show("La modifica della data documento non è stata confermata dal database." & vbCrLf &
                    "Dettagli, movimenti e pagamenti non sono stati riscritti.",
                    "Modifica documento non completata", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            ' Updates references in orders included in this document before its details are
            ' replaced.
            AggRiferimNegliOrdiniInclusidopoEliminazioneOMOdifica(intIDDoc, intTipoDocumento)

            'Modifica del 17/03/14
            'NOTA: in questa situazione, quando elimina i dettaglio, effettua lo scarico 
            ScorriDettegliDocPerProcedura(intIDDoc)

            ' Called while the old detail rows still exist, before SQL_DeleteDettagliDocumento
            ' removes them.
            ModSQL_AggDocumenti.SelezionaaQTAImpegnataPerEliminazioneDoc(intIDDoc)

            ' Old details and their stock movements are deleted, then ScriviNeiDettagli rewrites
            ' them from the grid. The stored rows therefore mirror the grid rather than being
            ' patched.
            SQL_DeleteDettagliDocumento(intIDDoc, intTipoDocumento) 'Modifica del 29/01/2013

            'ELIMINAZIONE DEI MOVIMENTI DI MAGAZZINO NELLA TABELLA "MovimentazioneArticoli"
            ModSQL_ProcEliminazArticolo.SQL_EliminaMovimento(intIDDoc, intTipoDocumento, Nothing)

            ScriviNeiDettagli(intIDDoc)
            ' Runs after the new details have been written.
            VerificaInBaseAIDTipoDocPerAggiornInSkTrasporto()

            ' Only types 2, 8, 9 and 12 rebuild payments. Existing payments and accounting entries
            ' for this document and type are deleted, then rewritten with the new description.
            ' Finally the settlement totals are updated with the net amount and the settlement
            ' date read at the start.
            Select Case intTipoDocumento

                Case eTipoDoc.Fatture, eTipoDoc.VenditaDiretta, eTipoDoc.RicevuteFiscale, eTipoDoc.notediAccredito
                    SQL_EliminaPagamento("AND IDDocumento = " & intIDDoc & " AND TipoDocumento = " & intTipoDocumento & "")
                    ModSQL_AggDocumenti.SQL_EliminaInPrimaNotaContabile(intIDDoc, intTipoDocumento)
                    ScriviNeiPagamenti(intIDDoc, strDescrizioneDocumento)
                    Modulo_AggiornaSaldoTotali.SQL_AggiornaDataSaldoTotNeiDoc(intIDDoc, dblNettoAPagare, dteDataSaldoDoc)

            End Select

            ' Clears the references held by documents linked to this one. ScriviRifDocIncluso then
            ' writes them again from the included-documents grid, so removed rows lose their link.
            SQL_AnnullaRiferimentoDocGenerati(intIDDoc, intTipoDocumento)

            'NUOVO DOCUMENTO
            ScriviRifDocIncluso(intIDDoc, intTipoDocumento)
            ' Commissions are rewritten with the new document date and the nominative shown while
            ' editing, before txtNomInModifica is updated below.
            MOdificaProvvigione(dteDataDocumento, Trim(Me.txtNomInModifica.Text))

            ' Depends on Owner being set. The calling form is refreshed for this document so its
            ' list shows the saved values.
            If Owner.Name = "Form_ElencoProvvigioni" Then
                Dim frm As Form_ElencoProvvigioni = Owner
                frm.AggiornaRiga(intIDDoc)
            End If

            Select Case Owner.Name
                Case "SituazionePagamenti"
                    Dim frm As SituazionePagamenti = Owner
                    frm.Filtra()
                Case "Form_RiepilogoSaldo"
                    Dim frm As Form_RiepilogoSaldo = Owner
                    frm.filtra()
            End Select

            Try
                ' Any error in this refresh, including an owner of another form type, is swallowed
                ' so it cannot turn a save already written into a failure.
                If VerificaFormAperto("ArchivioDocumenti") Then
                    Dim frm As ArchivioDocumenti = Owner
                    frm.AggiornaRigaModificata()
                End If
            Catch ex As Exception
            End Try

            Me.Cursor = Cursors.Default
            Attendere.Close()

            ' The confirmation appears unless the setting for this document type suppresses it.
            If _bitSalvaMOdificheDocNoConfirmAllaChiusura(intTipoDocumento) = False Then
                MessageBoxAutoClose.Show("Il documento N° " & strNumDocumento & " è stato modificato correttamente! ", "Attenzione")
            End If

            ' Resets the editing state. The saved date becomes the original date, so the next save
            ' compares against it when deciding whether the date changed.
            Registra = False
            DataDocumento = dteDataDocumento.Date
            _DataDocumentoOriginale = dteDataDocumento.Date
            Me.txtNomInModifica.Text = Trim(Me.txtRagSoc_D.Text)
            Me.btnRegistra.Text = "Modifica"

            'MODIFICA DEL 07/03/2014
            'Registra documento Elenco FattruePA
            RegistraInTabElencoFatturePA()

        Catch ex As Exception
            ' Cleanup mirrors the normal exit. Closing the window is itself guarded, so a failure
            ' there cannot hide the original error.
            Me.Cursor = Cursors.Default
            Try
                If Not Attendere.IsDisposed Then Attendere.Close()
            Catch
            End Try

            MessageBox.Show("Errore durante la modifica del documento." & vbCrLf & ex.Message,
                            "Modifica documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    'Modifica del 10/03/2014
    'AL CAMBIO DELLA DATA AGGIORNA IL CAMPO DATA DI LIQUIDAZIONE NELLA PROVVIGIONE SE QUESTA è GIA STATA LIQUIDATA
    Private Sub dteDataLiquidazione_ValueChanged(sender As Object, e As EventArgs) Handles _
                   dteDataLiquidazione.ValueChanged

        Try

            ' Only a settled commission shows the date; picking a date while unsettled leaves the
            ' text unchanged.
            If Me.opzLiquidata.Checked = True Then
                Me.txtDataLiquidazione.Text = DataPerDescrizione(Me.dteDataLiquidazione.Value.Date)
            End If

        Catch ex As Exception

            MessageBox.Show("Errore durante l'aggiornamento della data liquidazione provvigione." & vbCrLf & ex.Message, _
                    "Provvigioni documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    'Modifica del 10/03/2014
    'SCEGLI SE DOCUMENTO LIQUIDATO O NO LIQUIDATO PER LE PROVVIGIONI
    Private Sub opzLiquidata_CheckedChanged(sender As Object, e As EventArgs) Handles _
                    opzLiquidata.CheckedChanged

        Try

            ' Checking shows the selected date at once; unchecking clears it. The text is
            ' therefore empty whenever the commission is not marked as settled.
            If Me.opzLiquidata.Checked = True Then

                Me.txtDataLiquidazione.Text = DataPerDescrizione(Me.dteDataLiquidazione.Value.Date)

            Else

                Me.txtDataLiquidazione.Clear()

            End If

        Catch ex As Exception

            MessageBox.Show("Errore durante la variazione dello stato di liquidazione provvigione." & vbCrLf & ex.Message, _
                    "Provvigioni documento", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Looks for a row in the included-documents grid whose column 1 equals the document ID and
    ''' whose column 2 equals the type; the same ID with another type does not match. With no match
    ''' or an empty grid, the untyped bitVerifica stays Nothing, which becomes False where a Boolean
    ''' is expected.
    ''' </summary>
    Function VerificaInsDocInDoc(ByVal intIDDocIncluso As Integer, ByVal intIDTipoDocIncluso As Integer)

        Dim i As Integer

        Dim bitVerifica

        For i = 0 To Me.dgDocInclusi.RowCount - 1

            ' And evaluates both comparisons. The cell values are Objects, compared through late
            ' binding.
            If Me.dgDocInclusi.Item(1, i).Value = intIDDocIncluso And Me.dgDocInclusi.Item(2, i).Value = intIDTipoDocIncluso Then
                bitVerifica = True
                Exit For
            End If
        Next

        VerificaInsDocInDoc = bitVerifica

    End Function

    ''' <summary>
    ''' Appends one included document to the grid, tags it with this document's ID and type, then
    ''' loads the included document's internal data and agents.
    ''' </summary>
    Sub InserisciRifDocIncluso(ByVal intIDRifDoc As Integer, ByVal intIDDocIncluso As Integer, ByVal intIDTipoDocIncluso As Integer, _
                       ByVal strNominativo As String, ByVal strDescrDocIncluso As String, ByVal strNumDocIncluso As String, _
                       ByVal strDataDocIncluso As String, ByVal intIDAnagrafica As Integer, ByVal ImpIvatoDOc As Decimal, _
                                ByVal valAcconto As Decimal)


        Dim IDDocumentoRif As Integer
        Dim CodTipoDocumentoRif As Integer
        Dim intNumRighe As Integer


        ' Throws if txtIDDoc is empty or not numeric, before any row is added.
        IDDocumentoRif = Convert.ToInt32(Me.txtIDDoc.Text)
        CodTipoDocumentoRif = Me.intTipoDocumento

        ' The count taken before Add is the index of the row that Add creates. The eleven columns
        ' are filled by position, so their order must match the grid layout and the columns 1 and
        ' 2 read by VerificaInsDocInDoc.
        intNumRighe = Me.dgDocInclusi.RowCount
        Me.dgDocInclusi.Rows.Add()

        Me.dgDocInclusi.Item(0, intNumRighe).Value = intIDRifDoc
        Me.dgDocInclusi.Item(1, intNumRighe).Value = intIDDocIncluso
        Me.dgDocInclusi.Item(2, intNumRighe).Value = intIDTipoDocIncluso
        Me.dgDocInclusi.Item(3, intNumRighe).Value = strNominativo
        Me.dgDocInclusi.Item(4, intNumRighe).Value = strDescrDocIncluso
        Me.dgDocInclusi.Item(5, intNumRighe).Value = strNumDocIncluso
        Me.dgDocInclusi.Item(6, intNumRighe).Value = strDataDocIncluso
        Me.dgDocInclusi.Item(7, intNumRighe).Value = intIDAnagrafica
        Me.dgDocInclusi.Item(8, intNumRighe).Value = IDDocumentoRif
        Me.dgDocInclusi.Item(9, intNumRighe).Value = CodTipoDocumentoRif
        Me.dgDocInclusi.Item(10, intNumRighe).Value = ImpIvatoDOc


        ' Replaces the advance with the included document's value instead of adding to it. The
        ' value is formatted with the current culture and two decimals.
        Me.txtAcconto.Text = String.Format("{0:N}", valAcconto)
        'SOMMA NEL DOCUMENTO PRINCIPALE I VALORI DEL DOCUMENTO INCLUSO

        RecuperoDocInterniDocIncluso(intIDDocIncluso)

        ReadAgentiIndoc(intIDDocIncluso)

    End Sub
End Class
