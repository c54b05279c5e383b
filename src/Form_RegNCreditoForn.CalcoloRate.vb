Imports System.Data.SqlClient

Partial Public Class Form_RegNCreditoForn
  Inherits System.Windows.Forms.Form

  '--------------------------------------------------------------------
  '   Inserisce le rate di pagamento automaticamente
  '--------------------------------------------------------------------
  Public Sub InserisciRateInCollectionDaPulsante(scelta As Boolean)
    ' With scelta True the schedule is rebuilt from scratch on the full amount; with False, rows
    ' marked dgSaldato are kept and the paid amount in txtSaldato is deducted first. It has no Try
    ' block, so a conversion or database error here reaches the caller.
    Dim strAccreditoIn As String

    Dim strDescrPagamento As String
    Dim strDescrizionePagamento As String = ""
    Dim IDModPagamento As Integer = 0
    Dim IDBanca As Integer = 0
    Dim IDContoPerModPag As Integer = 0

    Dim valOldPagato As Decimal = 0
    Dim valTotNettoAPagare As Decimal = 0
    Dim valResiduo As Decimal = 0
    Dim valImportoRata As Decimal = 0
    Dim valTotImportoPagamento As Decimal = 0

    Dim nRateModPag As Integer
    Dim IndexRate As Integer
    Dim DataScadenza As Date
    Dim nRataCorrente As Integer = 0
    Dim opzGiorniAdd As Boolean
    Dim nGiorniAdd As Integer

    '   elimina le righe perchè vengono ricalcolate
    If scelta Then
      ' Full rebuild: every row goes, including paid ones, and valOldPagato is forced to 0 below.
      dgRatePagamenti.Rows.Clear()
    Else
      ' Walks backwards so that removing row i does not shift the indices of rows still to be
      ' visited.
      For i As Integer = dgRatePagamenti.Rows.Count - 1 To 0 Step -1
        If Not dgRatePagamenti.Rows(i).IsNewRow AndAlso dgRatePagamenti.Item("dgSaldato", i).Value = False Then
          dgRatePagamenti.Rows.Remove(dgRatePagamenti.Rows(i))
        End If
      Next
    End If

    ScadenzePagamenti.Clear()

    ' Len2 returning 0 means an empty field, taken as 0; any other non-numeric text makes
    ' Convert.ToDecimal throw.
    If VerificaLunghezzaNulla.Len2(txtNettoAPagare.Text) = 0 Then
      valTotNettoAPagare = 0
    Else
      valTotNettoAPagare = Convert.ToDecimal(txtNettoAPagare.Text)
    End If

    If scelta Then
      valOldPagato = 0
    Else
      ' Example: total 1000 with 400 already paid leaves 600 to spread over the new instalments.
      If VerificaLunghezzaNulla.Len2(txtSaldato.Text) = 0 Then
        valOldPagato = 0
      Else
        valOldPagato = Convert.ToDecimal(txtSaldato.Text)
      End If
    End If

    If VerificaLunghezzaNulla.Len2(txtTotImportoPagamento.Text) = 0 Then
      valTotImportoPagamento = 0
    Else
      valTotImportoPagamento = Convert.ToDecimal(txtTotImportoPagamento.Text)
    End If

    ' The net amount replaces the total before the paid part is subtracted, so with the option on
    ' and 400 paid, net 900 gives 500.
    If opzRitenutaAcconto.Checked Then
      valTotImportoPagamento = valTotNettoAPagare
    End If

    valTotImportoPagamento = valTotImportoPagamento - valOldPagato

    ' A zero or negative remainder only refreshes the balance.
    If valTotImportoPagamento <= 0 Then
      Call RicalcolaSaldoPagamenti()
      Exit Sub
    End If

    '   se il documento è pagato unica soluzione fa solo una scadenza
    IDModPagamento = Convert.ToInt32(cmbPagamento.SelectedValue)

    ' Every matching row is read and the last one's values win; with no row, strAccreditoIn and
    ' strDescrPagamento stay Nothing and the extra-days settings stay False and 0.
    With ModSQL_TabModalitaPagamento.SQL_DSTabModalitaPagamento("WHERE IDModPagamento = '" & IDModPagamento & "'")
      Dim nRiga As Integer

      For nRiga = 0 To .Tables(0).Rows.Count - 1
        IDBanca = .Tables(0).Rows(nRiga)("IDBanca")
        strAccreditoIn = .Tables(0).Rows(nRiga)("AccreditoIn")
        strDescrPagamento = .Tables(0).Rows(nRiga)("descrizione")

        ' DBNull means the end-of-month extra days are off; nGiorniAdd is likewise 0 on DBNull.
        If .Tables(0).Rows(nRiga)("opzGiorniAdd") Is DBNull.Value Then
          opzGiorniAdd = False
        Else
          opzGiorniAdd = .Tables(0).Rows(nRiga)("opzGiorniAdd")
        End If

        If .Tables(0).Rows(nRiga)("nGiorniAdd") Is DBNull.Value Then
          nGiorniAdd = 0
        Else
          nGiorniAdd = .Tables(0).Rows(nRiga)("nGiorniAdd")
        End If
      Next

    End With
    DataDocumento = Convert.ToDateTime(dteDataFattura.Value)

    ' Account type for this payment mode, stored on every row as dgTipoConto.
    IDContoPerModPag = IDContoPerModalitàPag(IDModPagamento)
    Dim IDAnagrafica As Integer = Convert.ToInt32(txtIDFornitore.Text)
    Dim strDescrDocumento As String = ModSQL_AggDocumenti.DSFiltraDescrDocumento(intTipoDocumento)

    strDescrizionePagamento = strDescrDocumento & " N° " & Trim(txtNumFatt.Text) & " (" & Trim(txtNomInModifica.Text) & ")  del " & dteDataFattura.Text & " Reg. Doc. N. " & txtNumDoc.Text & " effettuato il " & dteDataRegDoc.Text

    '   inserimento delle rate calcolate automaticamente
    nRateModPag = VariabiliGlobali.cl._sqlScalar_int("SELECT COUNT(*) FROM TabRatePagamenti WHERE IDModPagamento = '" & IDModPagamento & "'", Nothing)
    ' No instalments are defined for the mode: one row for the whole remainder, due on the invoice
    ' date. The Exit Sub skips nothing needed, because InserisciRateInDataGrid already
    ' recalculates the balance.
    If nRateModPag = 0 Then
      'Aggiunge 1 rata di importo totale
      IndexRate = 1
      valImportoRata = valTotImportoPagamento

      DataScadenza = DataDocumento

      Dim dataPagamento As String

      dataPagamento = DataScadenza.ToShortDateString
      Dim intN_Riga_dgM_Scad As Integer
      With dgRatePagamenti
        ' The index is the one returned by Add, so the row just added is the one filled.
        intN_Riga_dgM_Scad = .Rows.Add()
        InserisciRateInDataGrid(intN_Riga_dgM_Scad, IDModPagamento, CDate(dataPagamento), valImportoRata, strDescrPagamento, strDescrizionePagamento, valTotImportoPagamento, strAccreditoIn, IDContoPerModPag)
        intN_Riga_dgM_Scad = intN_Riga_dgM_Scad + 1
      End With
      Exit Sub
    Else
      IndexRate = nRateModPag

      ' Equal split first, for example 600 over 3 instalments gives 200; CalcolaUltimaRata then
      ' decides each row's actual amount.
      valImportoRata = valTotImportoPagamento / IndexRate

      Dim rataPagFineMese As Boolean
      Dim sSQL As String

      '   aggiunge le rate automatiche
      sSQL = "SELECT * FROM TabRatePagamenti WHERE IDModPagamento = '" & IDModPagamento & "'"
      ' CommandBehavior.CloseConnection closes the connection as soon as the reader is closed.
      Using Tabella As SqlDataReader = VariabiliGlobali.cl._command_for_SqlDataReader(sSQL, Nothing, Nothing, 0).ExecuteReader(CommandBehavior.CloseConnection)
      Do While Tabella.Read
        Dim nGiorniScad As Integer
        Dim rateGiorni As Decimal
        Dim dataPagamento As String
        Dim intN_Riga_dgM_Scad As Integer

        ' A DBNull PagFineMese means no end-of-month rule, and a DBNull nGiorniScad means 0 days,
        ' so the instalment falls on the invoice date.
        If Tabella("PagFineMese") Is DBNull.Value Then
          rataPagFineMese = False
        Else
          rataPagFineMese = Tabella("PagFineMese")
        End If

        If Tabella("nGiorniScad") Is DBNull.Value Then
          nGiorniScad = 0
        Else
          nGiorniScad = Tabella("nGiorniScad")
        End If

        ''calcolo data scadenza
        rateGiorni = nGiorniScad / 30
        If ModuloFunzioniVarie2.Intero(rateGiorni) Then
          DataScadenza = DataDocumento.AddMonths(rateGiorni)
        Else
          DataScadenza = DataDocumento.AddDays(nGiorniScad)
        End If

        dataPagamento = DataScadenza.ToShortDateString

        intN_Riga_dgM_Scad = dgRatePagamenti.Rows.Add()

        valResiduo = valResiduo + valImportoRata
        ' 1-based number of the instalment being built, passed so CalcolaUltimaRata can tell which
        ' one is the last.
        nRataCorrente = nRataCorrente + 1

        ' The returned amount overwrites valImportoRata, so the next iteration passes this value
        ' rather than the original quotient.
        valImportoRata = CalcolaUltimaRata(IndexRate, nRataCorrente, valImportoRata, valTotImportoPagamento)

        ''se la scadenza è a fine mese la calcolo a fine paragrafo xcui inizio a determinare la scadenza
        If rataPagFineMese Then
          Dim dScad As Date = DataScadenza
          Dim outMySQL As String

          outMySQL = (DateTime.DaysInMonth(dScad.Year, dScad.Month)) & "/" & dScad.Month & "/" & dScad.Year
          dScad = DateTime.Parse(outMySQL)
          If opzGiorniAdd Then
            dScad = dScad.AddDays(nGiorniAdd)
          End If
          dataPagamento = dScad
        End If
        ' The end-of-month result reaches the grid through the string dataPagamento, converted
        ' back to a date for the Date? parameter.
        InserisciRateInDataGrid(intN_Riga_dgM_Scad, IDModPagamento, dataPagamento, valImportoRata, strDescrPagamento, strDescrizionePagamento, valTotImportoPagamento, strAccreditoIn, IDContoPerModPag)

        intN_Riga_dgM_Scad = intN_Riga_dgM_Scad + 1
      Loop
      End Using

    End If
  End Sub

  Public Sub InserisciRateInCollection()
    ' Second builder: it needs Registra and a valid payment mode, keeps rows marked dgAcconto,
    ' subtracts txtAcconto, and creates one row per TabRatePagamenti record (or a single row).
    ' Every error ends in a message box instead of propagating.
    Try
      If Not Registra Then Exit Sub

      ' A missing selection or an id of 0 stops here with a warning before any row is removed.
      If cmbPagamento.SelectedValue Is Nothing OrElse Mod_SqlDataHelper.DbInteger(cmbPagamento.SelectedValue) = 0 Then
        MessageBox.Show("Selezionare una modalità di pagamento valida.", "Rate pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Exit Sub
      End If

      ' Backwards removal of every row not flagged dgAcconto; the new-row placeholder is skipped
      ' because it cannot be removed.
      For nIndiceRiga As Integer = dgRatePagamenti.Rows.Count - 1 To 0 Step -1
        Dim rigaGrid As DataGridViewRow = dgRatePagamenti.Rows(nIndiceRiga)
        If Not rigaGrid.IsNewRow AndAlso Not Mod_SqlDataHelper.DbBoolean(Mod_SqlDataHelper.GetGridCellValue(rigaGrid, "dgAcconto")) Then
          dgRatePagamenti.Rows.Remove(rigaGrid)
        End If
      Next

      ScadenzePagamenti.Clear()

      Dim strAccreditoIn As String = ""
      Dim strDescrPagamento As String = ""
      Dim strDescrizionePagamento As String = ""
      Dim IDModPagamento As Integer = Mod_SqlDataHelper.DbInteger(cmbPagamento.SelectedValue)
      Dim IDBanca As Integer = 0
      Dim IDContoPerModPag As Integer = 0

      Dim valOldPagato As Decimal = Mod_SqlDataHelper.DbDecimal(txtAcconto.Text)
      Dim valTotImportoPagamento As Decimal = Mod_SqlDataHelper.DbDecimal(txtTotImportoPagamento.Text)
      ' Example: total 1000 with a 250 down payment leaves 750; zero or less only refreshes the
      ' balance.
      valTotImportoPagamento = valTotImportoPagamento - valOldPagato

      If valTotImportoPagamento <= 0 Then
        Call RicalcolaSaldoPagamenti()
        Exit Sub
      End If

      Dim nGiorniAdd As Integer = 0
      Dim opzGiorniAdd As Boolean = False

      Dim dsTab As DataSet = ModSQL_TabModalitaPagamento.SQL_DSTabModalitaPagamento("WHERE IDModPagamento = " & IDModPagamento)
      If dsTab Is Nothing OrElse dsTab.Tables.Count = 0 OrElse dsTab.Tables(0).Rows.Count = 0 Then
        MessageBox.Show("Modalità di pagamento non trovata.", "Rate pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Exit Sub
      End If

      ' Only the first matching row is used for the account, the description and the extra-days
      ' settings.
      With dsTab.Tables(0).Rows(0)
        strAccreditoIn = Mod_SqlDataHelper.SafeText(.Item("AccreditoIn")).Trim()
        strDescrPagamento = Mod_SqlDataHelper.SafeText(.Item("descrizione")).Trim()
        opzGiorniAdd = Mod_SqlDataHelper.DbBoolean(.Item("opzGiorniAdd"))
        nGiorniAdd = Mod_SqlDataHelper.DbInteger(.Item("nGiorniAdd"))
      End With

      ' An invalid invoice date aborts, because every due date is an offset from it.
      Dim dataDocumentoLocal As Date? = Mod_SqlDataHelper.ToNullableDate(dteDataFattura.Value)
      If Not dataDocumentoLocal.HasValue Then
        MessageBox.Show("La data fattura non è valida.", "Rate pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Exit Sub
      End If

      DataDocumento = dataDocumentoLocal.Value.Date
      Dim dataRegDocLocal As Date? = Mod_SqlDataHelper.ToNullableDate(dteDataRegDoc.Value)

      IDContoPerModPag = IDContoPerModalitàPag(IDModPagamento)

      Dim strNomeDocumento As String = Mod_SqlDataHelper.SafeText(ModSQL_AggDocumenti.DSFiltraDescrDocumento(intTipoDocumento)).Trim()
      Dim strDataFattura As String = dataDocumentoLocal.Value.ToString("dd/MM/yyyy")
      ' An invalid registration date does not abort; the description just ends with an empty date.
      Dim strDataRegistrazione As String = If(dataRegDocLocal.HasValue, dataRegDocLocal.Value.ToString("dd/MM/yyyy"), "")

      strDescrizionePagamento = strNomeDocumento & " N° " & Trim(txtNumFatt.Text) & " (" & Trim(txtNomInModifica.Text) & ")  del " & strDataFattura & " - Reg. Doc. N. " & Trim(txtNumDoc.Text) & " effettuato il " & strDataRegistrazione

      Dim nRateModPag As Integer = VariabiliGlobali.cl._sqlScalar_int("SELECT COUNT(*) FROM TabRatePagamenti WHERE IDModPagamento = " & IDModPagamento, Nothing)

      ' Single instalment of the whole remainder, due on the invoice date.
      If nRateModPag = 0 Then
        Dim IndexRate As Integer = 1
        Dim valImportoRata As Decimal = valTotImportoPagamento
        Dim dataPagamentoRata As Date? = dataDocumentoLocal.Value.Date

        Dim intN_Riga_dgM_Scad As Integer = dgRatePagamenti.Rows.Add()
        InserisciRateInDataGrid(intN_Riga_dgM_Scad, IDModPagamento, dataPagamentoRata, valImportoRata, strDescrPagamento, strDescrizionePagamento, valTotImportoPagamento, strAccreditoIn, IDContoPerModPag)
      Else
        Dim IndexRate As Integer = nRateModPag
        ' Equal split passed unchanged to every CalcolaUltimaRata call below, unlike the
        ' button-driven builder.
        Dim valImportoRata As Decimal = valTotImportoPagamento / IndexRate
        Dim rataCorrente As Integer = 0

        Dim sSQL As String = "SELECT * FROM TabRatePagamenti WHERE IDModPagamento = " & IDModPagamento
        ' Using disposes the reader and command even on an exception, and CloseConnection releases
        ' the connection with the reader.
        Using comando As SqlCommand = VariabiliGlobali.cl._command_for_SqlDataReader(sSQL, Nothing, Nothing, 0)
          Using Tabella As SqlDataReader = comando.ExecuteReader(CommandBehavior.CloseConnection)
            Do While Tabella.Read()
              rataCorrente += 1

              Dim rataPagFineMese As Boolean = Mod_SqlDataHelper.DbBoolean(Tabella("PagFineMese"))
              Dim nGiorniScad As Integer = Mod_SqlDataHelper.DbInteger(Tabella("nGiorniScad"))

              Dim dataScadenza As Date = dataDocumentoLocal.Value.Date
              ' Exact multiples of 30 become months (90 gives 3 months), other values are days (45
              ' gives 45 days), and 0 leaves the invoice date unchanged.
              If nGiorniScad <> 0 AndAlso (nGiorniScad Mod 30 = 0) Then
                dataScadenza = dataDocumentoLocal.Value.Date.AddMonths(nGiorniScad \ 30)
              Else
                dataScadenza = dataDocumentoLocal.Value.Date.AddDays(nGiorniScad)
              End If

              ' End of month is built directly with New Date, then nGiorniAdd is added when the
              ' mode enables it.
              If rataPagFineMese Then
                Dim gg As Integer = DateTime.DaysInMonth(dataScadenza.Year, dataScadenza.Month)
                dataScadenza = New Date(dataScadenza.Year, dataScadenza.Month, gg)

                If opzGiorniAdd Then
                  dataScadenza = dataScadenza.AddDays(nGiorniAdd)
                End If
              End If

              Dim valImpRata As Decimal = CalcolaUltimaRata(IndexRate, rataCorrente, valImportoRata, valTotImportoPagamento)
              Dim intN_Riga_dgM_Scad As Integer = dgRatePagamenti.Rows.Add()

              InserisciRateInDataGrid(intN_Riga_dgM_Scad, IDModPagamento, dataScadenza.Date, valImpRata, strDescrPagamento, strDescrizionePagamento, valTotImportoPagamento, strAccreditoIn, IDContoPerModPag)
            Loop
          End Using
        End Using
      End If

      ' One final balance recalculation after all rows exist.
      Call RicalcolaSaldoPagamenti()
    Catch ex As Exception
      MessageBox.Show("Errore durante la generazione delle rate di pagamento." & vbCrLf & ex.Message, "Rate pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Public Sub InserisciRateInDataGrid(ByVal numRiga As Integer,
                                     ByVal intIDmodPagamento As Integer,
                                     ByVal DataRata As Date?,
                                     ByVal valImportoRata As Decimal,
                                     ByVal strDescrPagamento As String,
                                     ByVal strDescrizioneDocumento As String,
                                     ByVal valTotImportoDoc As Decimal,
                                     ByVal strAccreditoIn As String,
                                     ByVal intIDTipoConto As Integer)
    ' Fills one grid row: ids, dates, amounts, descriptions, the paid and residual split, and
    ' company and supplier bank details. It ends by recalculating the balance, so a build of n
    ' instalments recalculates n times plus any final call.
    Try
      ' A negative index is ignored and no row is written.
      If numRiga < 0 Then Exit Sub

      ' An index past the end, or on the placeholder row, becomes a freshly appended row.
      If numRiga >= dgRatePagamenti.Rows.Count OrElse dgRatePagamenti.Rows(numRiga).IsNewRow Then
        numRiga = dgRatePagamenti.Rows.Add()
      End If

      Dim intIDAnagrafica As Integer = Mod_SqlDataHelper.DbInteger(txtIDFornitore.Text)
      Dim intIDDocumento As Integer = Mod_SqlDataHelper.DbInteger(txtIDFattura.Text)

      strDescrPagamento = Mod_SqlDataHelper.SafeText(strDescrPagamento).Trim()
      strDescrizioneDocumento = Mod_SqlDataHelper.SafeText(strDescrizioneDocumento).Trim()
      strAccreditoIn = Mod_SqlDataHelper.SafeText(strAccreditoIn).Trim()

      Dim pagamentoImmediato As Boolean = False
      Dim importoAutomatico As Decimal = 0
      Dim importoManuale As Decimal = 0

      ' Immediate payment is checked only for a positive mode id; otherwise the row counts as
      ' unpaid.
      If intIDmodPagamento > 0 Then
        pagamentoImmediato = ModSQL_TabModalitaPagamento.SQL_PagamentoImmediato_InTabModalitaPagamento(intIDmodPagamento)
      End If

      ' Immediate payment marks the row paid on its instalment date with the whole amount settled;
      ' otherwise nothing is settled. Example: a 200 instalment gives 200 paid and 0 residual, or
      ' 0 and 200.
      If pagamentoImmediato Then
        If DataRata.HasValue Then
          dgRatePagamenti.Item("dgDataPagamento", numRiga).Value = DataRata.Value.Date
        Else
          dgRatePagamenti.Item("dgDataPagamento", numRiga).Value = Nothing
        End If
        importoAutomatico = valImportoRata
      Else
        dgRatePagamenti.Item("dgDataPagamento", numRiga).Value = Nothing
        importoAutomatico = 0
      End If

      importoManuale = valImportoRata - importoAutomatico

      Dim strTipoPagamento As String = ""
      If intIDmodPagamento > 0 Then
        strTipoPagamento = Mod_SqlDataHelper.SafeText(VariabiliGlobali.cl.sqlScalar_str("SELECT TipoPagamento FROM TabModalitaPagamento WHERE IDModPagamento = " & intIDmodPagamento)).Trim()
      End If

      ' The invoice date, written to dgDataFattura on every row.
      Dim oggi As Date? = Mod_SqlDataHelper.ToNullableDate(dteDataFattura.Value)

      dgRatePagamenti.Item("dgIDDocumento", numRiga).Value = intIDDocumento
      dgRatePagamenti.Item("dgIDModPagamento", numRiga).Value = intIDmodPagamento

      If DataRata.HasValue Then
        dgRatePagamenti.Item("dgDataRata", numRiga).Value = DataRata.Value.Date
      Else
        dgRatePagamenti.Item("dgDataRata", numRiga).Value = Nothing
      End If

      dgRatePagamenti.Item("dgImportoRata", numRiga).Value = valImportoRata
      dgRatePagamenti.Item("dgDescrizionePagamento", numRiga).Value = strDescrPagamento
      dgRatePagamenti.Item("dgSaldato", numRiga).Value = pagamentoImmediato
      ' Direction flags are fixed: every row is marked as incoming and not outgoing.
      dgRatePagamenti.Item("dgEntrata", numRiga).Value = True
      dgRatePagamenti.Item("dgUscita", numRiga).Value = False
      dgRatePagamenti.Item("dgTipoDocumento", numRiga).Value = intTipoDocumento
      dgRatePagamenti.Item("dgDescrizioneDoc", numRiga).Value = strDescrizioneDocumento
      dgRatePagamenti.Item("dgNumeroDocumento", numRiga).Value = Trim(txtNumFatt.Text)
      dgRatePagamenti.Item("dgImportoDocumento", numRiga).Value = valTotImportoDoc
      ' dgIDAnagrafica is always 0; the supplier id goes into dgIDFornitore.
      dgRatePagamenti.Item("dgIDAnagrafica", numRiga).Value = 0
      dgRatePagamenti.Item("dgIDFornitore", numRiga).Value = intIDAnagrafica
      dgRatePagamenti.Item("dgRagSociale", numRiga).Value = Mod_SqlDataHelper.SafeText(txtNomInModifica.Text).Trim()

      If oggi.HasValue Then
        dgRatePagamenti.Item("dgDataFattura", numRiga).Value = oggi.Value.Date
      Else
        dgRatePagamenti.Item("dgDataFattura", numRiga).Value = Nothing
      End If

      dgRatePagamenti.Item("dgAccreditoInConto", numRiga).Value = strAccreditoIn
      dgRatePagamenti.Item("dgTipoConto", numRiga).Value = intIDTipoConto
      dgRatePagamenti.Item("dgBloccato", numRiga).Value = False
      dgRatePagamenti.Item("dgImportoSaldato", numRiga).Value = importoAutomatico
      dgRatePagamenti.Item("dgImportoResiduo", numRiga).Value = importoManuale
      dgRatePagamenti.Item("dgTipoPagamento", numRiga).Value = strTipoPagamento

      Dim intIDbancaAziendale As Integer = 0
      Dim intIDbancaAnagrafica As Integer = 0
      Dim strDescrBancaAzienda As String = ""
      Dim strDescrBancaAnagrafica As String = ""
      Dim descrBancaAzienda1 As String = ""
      Dim descrBancaAzienda2 As String = ""
      Dim descrBancaAnagrafica1 As String = ""
      Dim descrBancaAnagrafica2 As String = ""

      ' Company bank only for the "Banca" account type, compared without regard to case. The
      ' mode's own IDBanca is tried first, then the current company's default bank stored under
      ' IDAnagrafica 0, first by NomeBanca.
      If String.Compare(strAccreditoIn, "Banca", True) = 0 Then
        If intIDmodPagamento > 0 Then
          intIDbancaAziendale = VariabiliGlobali.cl._sqlScalar_int("SELECT IDBanca FROM TabModalitaPagamento WHERE IDModPagamento = " & intIDmodPagamento, Nothing)
        End If

        If intIDbancaAziendale = 0 Then
          Dim intAnagraficaAzienda As Integer = 0
          intIDbancaAziendale = VariabiliGlobali.cl._sqlScalar_int("SELECT TOP 1 IDBanca FROM TabBanche WHERE IDAnagrafica = " & intAnagraficaAzienda & " AND IDAzienda = " & VariabiliGlobali.intIDAziendaCorrente & " AND Predefinito = 1 ORDER BY NomeBanca", Nothing)
        End If

        ' Description is the bank name, followed by " iban : " and the IBAN when one is stored.
        If intIDbancaAziendale <> 0 Then
          descrBancaAzienda1 = Mod_SqlDataHelper.SafeText(VariabiliGlobali.cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca = " & intIDbancaAziendale)).Trim()
          descrBancaAzienda2 = Mod_SqlDataHelper.SafeText(VariabiliGlobali.cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca = " & intIDbancaAziendale)).Trim()
          If descrBancaAzienda2 <> "" Then
            descrBancaAzienda2 = " iban : " & descrBancaAzienda2
          End If
          strDescrBancaAzienda = descrBancaAzienda1 & descrBancaAzienda2
        End If
      End If

      ' The supplier's default bank for the current company, first by name, is looked up whatever
      ' the account type.
      If intIDAnagrafica <> 0 Then
        Dim dsBanchePredefinite As DataSet = MosSQL_tabelle.SQL_DSTabBanche("WHERE IDAnagrafica = " & intIDAnagrafica & " AND IDAzienda = " & VariabiliGlobali.intIDAziendaCorrente & " AND Predefinito = 1 ", "ORDER BY NomeBanca")

        If dsBanchePredefinite IsNot Nothing AndAlso dsBanchePredefinite.Tables.Count > 0 AndAlso dsBanchePredefinite.Tables(0).Rows.Count > 0 Then
          With dsBanchePredefinite.Tables(0).Rows(0)
            intIDbancaAnagrafica = Mod_SqlDataHelper.DbInteger(.Item("IDBanca"))
            descrBancaAnagrafica1 = Mod_SqlDataHelper.SafeText(.Item("NomeBanca")).Trim()
            descrBancaAnagrafica2 = Mod_SqlDataHelper.SafeText(.Item("IBAN")).Trim()
            If descrBancaAnagrafica2 <> "" Then
              descrBancaAnagrafica2 = " iban : " & descrBancaAnagrafica2
            End If
            strDescrBancaAnagrafica = descrBancaAnagrafica1 & descrBancaAnagrafica2
          End With
        End If
      End If

      ' Banks not found leave id 0 and an empty description in these cells.
      dgRatePagamenti.Item("dgIDBancaNominativo", numRiga).Value = intIDbancaAnagrafica
      dgRatePagamenti.Item("dgIDBancaAzienda", numRiga).Value = intIDbancaAziendale
      dgRatePagamenti.Item("dgDescrBancaAzienda", numRiga).Value = strDescrBancaAzienda
      dgRatePagamenti.Item("dgDescrbancaNominativo", numRiga).Value = strDescrBancaAnagrafica
      Call RicalcolaSaldoPagamenti()
    Catch ex As Exception
      MessageBox.Show("Errore durante l'inserimento della rata nel dettaglio pagamenti." & vbCrLf & ex.Message, "Inserimento rate", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub btnEliminaPagamento_Click(sender As Object, e As EventArgs) Handles btnEliminaPagamento.Click
    ' Nothing to delete in an empty grid; otherwise the user must confirm.
    If Me.dgRatePagamenti.RowCount = 0 Then Exit Sub
    If dgRatePagamenti.CurrentCell Is Nothing OrElse dgRatePagamenti.Rows(dgRatePagamenti.CurrentCell.RowIndex).IsNewRow Then Exit Sub
    If MessageBox.Show("Vuoi eliminare la riga selezionata?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> System.Windows.Forms.DialogResult.Yes Then Exit Sub

    ' Removes the row holding the current cell, paid or not, then refreshes the balance.
    Dim nRiga As Integer = dgRatePagamenti.CurrentCell.RowIndex
    dgRatePagamenti.Rows.RemoveAt(nRiga)
    Call RicalcolaSaldoPagamenti()
  End Sub

  Private Sub btnRicalcolaScadenza_Click(sender As Object, e As EventArgs) Handles btnRicalcolaScadenza.Click
    ' An empty grid is recalculated without asking.
    If dgRatePagamenti.RowCount = 0 Then
      Call RicalcolaSaldoPagamenti()
      Exit Sub
    End If

    ' Only Yes recalculates; No leaves the grid and totals as they are.
    If MessageBox.Show("Dopo l'inserimento aggiornare le rate " & vbCrLf & "Vuoi proseguire?", "Conferma inserimento Acconto", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
      Call RicalcolaSaldoPagamenti()
      Exit Sub
    End If
  End Sub
End Class
