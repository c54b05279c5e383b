Imports System.Data.SqlClient

Partial Public Class Form_Documenti
    Inherits Form

    ' Cliente selezionato quando si apre l'inserimento documento

    ''' <summary>
    ''' Cleared at the start of every generation, once the residual amount is known to be positive
    ''' and before the payment mode is read.
    ''' </summary>
    Private ScadenzePagamenti As New Collection
    ''' <summary>
    ''' Set from the date picker during generation and then read by InserisciRateInDataGrid as the
    ''' invoice date written on each row.
    ''' </summary>
    Private DataDocumento As Date

    Private strDescrizioneDocumento As String

#Region "Procedure Gestione Pagamenti"
    ''' <summary>
    ''' Rebuilds the instalment rows for the selected payment mode: it first removes rows that must
    ''' be regenerated, computes the amount still due, reads the mode's instalment table and adds
    ''' one row per due date through InserisciRateInDataGrid. insDaPulsante True uses the grid
    ''' totals and scelta; False uses the deposit field and keeps only deposit rows. Every early
    ''' exit that finds nothing left to pay still calls RicalcolaSaldoPagamenti, and any exception
    ''' is shown in a message box instead of being propagated.
    ''' </summary>
    Public Sub InserisciRateInCollection(scelta As Boolean, insDaPulsante As Boolean)

        Try
            ' scelta = False, le rate saldate vengono mantenute
            ' se scelta = True, le rate vengono sempre rigenerate

            Dim intIDmodPagamento As Integer
            ' id modalità di pagamento selezionata
            Dim strAccreditoIn As String ' se rimessa diretta, banca o posta
            Dim strDescrizionePagamento As String
            Dim strDescrizioneDoc As String
            Dim intNumRate As Integer
            Dim intNums As Integer
            Dim valImportoRata As Decimal
            Dim valTotSaldato As Decimal
            Dim valTotImportoDoc As Decimal
            Dim valNettoAPagare As Decimal
            Dim intGgAdd As Integer
            Dim opzAddGgFM As Boolean
            Dim intIDConto As Integer
            Dim strNdoc As String
            Dim IDBancaNS As Integer

            ' controlla il tipo di documento
            Select Case intTipoDocumento
                ' Only these document types get instalments; for any other value the grid is left
                ' exactly as it was.
                Case eTipoDoc.Fatture, eTipoDoc.FatturaProforma, eTipoDoc.VenditaDiretta, eTipoDoc.RicevuteFiscale, eTipoDoc.notediAccredito
                Case Else
                    Exit Sub
            End Select

            ' modalità di pagamento selezionata
            If cmbPagamento.SelectedValue Is Nothing OrElse DbInteger(cmbPagamento.SelectedValue) = 0 Then
                ' Without a selected mode, or with a value that converts to 0, nothing is removed
                ' or recalculated.
                Exit Sub
            End If

            ' Mode id used for every lookup below: payment mode row, instalment count, instalment
            ' rows and account id.
            intIDmodPagamento = DbInteger(cmbPagamento.SelectedValue)

            strAccreditoIn = ""
            strDescrizionePagamento = ""
            strDescrizioneDoc = ""
            intNumRate = 0
            intNums = 0
            valImportoRata = 0
            valTotSaldato = 0
            valTotImportoDoc = 0
            ' Net amount due; it is the base whenever no payment total exists, and always the base
            ' when a withholding tax is applied.
            valNettoAPagare = DbDecimal(txtNettoAPagare.Text)
            Dim i As Integer
            Dim dr As DataGridViewRow
            Dim j As Integer
            Dim drCheck As DataGridViewRow
            ' The button path honours scelta; the automatic path is gated by Registra and removes
            ' everything except deposits.
            If insDaPulsante Then
                ' controlla se andare ad esaminare mettere in ordine o cancellare le rate
                If scelta = True Then
                    ' A full regeneration drops every row, paid ones included, so the amount
                    ' already paid is discarded below as well.
                    dgRatePagamenti.Rows.Clear()
                Else
                    ' scansiona il dg e rimuove le rate pagamenti non saldate
                    For i = dgRatePagamenti.Rows.Count - 1 To 0 Step -1
                        ' The loop runs backwards so that removing a row never shifts the indexes
                        ' still to be visited; the new-row placeholder is skipped because it
                        ' cannot be removed.
                        dr = dgRatePagamenti.Rows(i)
                        If dr.IsNewRow Then Continue For
                        '   controllo se la rata è saldata
                        Dim flagSaldato As Boolean = DbBoolean(GetGridCellValue(dr, "dgSaldato"))
                        If Not flagSaldato Then
                            ' Va bene uscire e fare remove anche durante un for a ritroso
                            dgRatePagamenti.Rows.Remove(dr)
                        End If
                    Next
                End If

                'Calcola Importo Residuo da saldare
                valTotImportoDoc = DbDecimal(txtTotImportoPagamento.Text)
                ' A payment total of 0 means no total has been shown yet, so the net amount is
                ' used. Example: total 0, net 1220 gives a base of 1220.
                If valTotImportoDoc = 0 Then valTotImportoDoc = valNettoAPagare

                ' Keeping paid rows must also keep their amount out of the new split, otherwise it
                ' would be charged twice.
                If scelta = True Then
                    ' sovrascrive tutto e perde l'eventuale importo già saldato
                    valTotSaldato = 0
                Else
                    ' mantiene l'importo già saldato
                    valTotSaldato = DbDecimal(txtSaldato.Text)
                End If

                ' se ritenuta acconto, considera subito il totale del netto a pagare
                If opzRitenutaAcconto.Checked = True Then
                    valTotImportoDoc = valNettoAPagare
                End If

                ' Residual to split. Example: base 1000 with 300 already paid leaves 700 for the
                ' new instalments; 1000 paid out of 1000 leaves 0 and stops here.
                valTotImportoDoc = valTotImportoDoc - valTotSaldato
                ' Zero or negative residual: no rows are added, ScadenzePagamenti is not cleared,
                ' and only the totals are refreshed.
                If valTotImportoDoc <= 0 Then
                    ' importo rimasto da saldare è 0, niente rate
                    ' aggiorna il saldo dei pagamenti
                    RicalcolaSaldoPagamenti()
                    Exit Sub
                End If
            Else

                ' On the automatic path nothing is touched unless the document is being
                ' registered.
                If Registra = False Then Exit Sub

                ' A payment combo whose text Len2 measures as 0 also stops the automatic
                ' regeneration.
                If VerificaLunghezzaNulla.Len2(cmbPagamento.Text) = 0 Then Exit Sub

                '   Rimuove le rate non aventi il flag acconto
                For j = dgRatePagamenti.Rows.Count - 1 To 0 Step -1
                    ' Deposit rows survive because their amount is subtracted below through
                    ' txtAcconto; every other row, paid or not, is rebuilt.
                    drCheck = dgRatePagamenti.Rows(j)
                    If drCheck.IsNewRow Then Continue For
                    '   controllo se la rata è un acconto
                    Dim flagAcconto As Boolean = DbBoolean(GetGridCellValue(drCheck, "dgAcconto"))
                    If Not flagAcconto Then
                        ' Va bene uscire e fare remove anche durante un for a ritroso
                        dgRatePagamenti.Rows.Remove(drCheck)
                    End If
                Next

                'Calcola Importo Residuo da saldare
                valTotSaldato = DbDecimal(txtAcconto.Text)
                ' On this path the base is always the net amount, and the deposit field is the
                ' amount already paid. Example: net 500 with deposit 200 splits 300.
                valTotImportoDoc = valNettoAPagare

                ' se ritenuta acconto, considera subito il totale del netto a pagare
                If opzRitenutaAcconto.Checked = True Then
                    valTotImportoDoc = valNettoAPagare
                End If

                ' As on the button path, a residual of zero or less leaves only the deposit rows
                ' and refreshes the totals.
                valTotImportoDoc = valTotImportoDoc - valTotSaldato
                If valTotImportoDoc <= 0 Then
                    ' importo rimasto da saldare è 0, niente rate
                    ' aggiorna il saldo dei pagamenti
                    RicalcolaSaldoPagamenti()
                    Exit Sub
                End If
            End If
            ' Reached only with a positive residual, before the payment mode record is read.
            ScadenzePagamenti.Clear()

            intGgAdd = 0
            opzAddGgFM = False
            ' Mode record with crediting type, description and the extra-days options applied
            ' after end-of-month dates.
            Dim ds = ModSQL_TabModalitaPagamento.SQL_DSTabModalitaPagamento("WHERE IDModPagamento = " & intIDmodPagamento)
            ' A missing mode exits after the removals above, so the grid can be left without the
            ' rows that were meant to be regenerated.
            If ds Is Nothing OrElse ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("Modalità di pagamento non trovata.", "Rate pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' Only the first matching mode row is used.
            Dim drPay As DataRow = ds.Tables(0).Rows(0)
            strAccreditoIn = SafeText(drPay("AccreditoIn")).Trim()
            strDescrizionePagamento = SafeText(drPay("descrizione")).Trim()
            ' The extra days are only applied to instalments that also fall at month end, inside
            ' the date loop.
            opzAddGgFM = DbBoolean(drPay("opzGiorniAdd"))
            intGgAdd = DbInteger(drPay("nGiorniAdd"))
            ' Due dates are computed from the picker's date with the time part dropped.
            Dim dataBase As Date? = ToNullableDate(DataDoc.Value)
            If dataBase Is Nothing Then
                MessageBox.Show("La data del documento non è valida.", "Rate pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If
            ' Stored so each row's invoice date matches the base date of its due dates.
            DataDocumento = dataBase.Value.Date

            ' valore prelevato dal default
            IDBancaNS = DbInteger(txtIDBancaNs.Text)
            ' Account id for this mode and company bank, written into each row's dgTipoConto
            ' column.
            intIDConto = VariabiliGlobali.cl.IDContoPerModalitàPag(intIDmodPagamento, IDBancaNS)

            ' prende il cliente
            intIDCliente = DbInteger(txtIDAnagrafica.Text)

            ' Document number built from number, numbering year and second part in this order;
            ' each row's dgNumeroDocumento is built by InserisciRateInDataGrid, which puts the
            ' second part before the year.
            strNdoc = SafeText(txtNumDoc.Text).Trim() & SafeText(txtNumerazAnno.Text).Trim() & SafeText(cmbNr2.Text).Trim()

            ' Example: name "Fattura", number "15", year suffix "/A", customer name "X" gives
            ' "Fattura N° 15/A (X)  - del " followed by the date in dd/MM/yyyy.
            strDescrizioneDoc = _
                    SafeText(strNomeDocumento).Trim() & " N° " & _
                    strNdoc & _
                    " (" & SafeText(txtNomInModifica.Text).Trim() & _
                    ")  - del " & dataBase.Value.ToString("dd/MM/yyyy")

            ' Number of instalment rows defined for the mode; zero means a single payment on the
            ' document date.
            intNumRate = VariabiliGlobali.cl._sqlScalar_int("SELECT COUNT(*) FROM TabRatePagamenti WHERE IDModPagamento = " & intIDmodPagamento, Nothing)
            '
            '   Prevede pagamento immediato
            '
            If intNumRate = 0 Then
                ' intNums counts the instalments the residual is split into.
                intNums = 1
                ' With no instalment table the whole residual goes into one row, due on the
                ' document date.
                valImportoRata = valTotImportoDoc

                ' The date is passed as a nullable because InserisciRateInDataGrid accepts an
                ' empty due date.
                Dim valDataRata As Date? = dataBase.Value.Date

                ' indice dove inserire la nuova riga
                Dim addY As Integer = dgRatePagamenti.Rows.Add()

                ' The row just added is filled in place; InserisciRateInDataGrid only adds another
                ' row if the index is out of range or points at the new-row placeholder.
                InserisciRateInDataGrid(addY, intIDmodPagamento, valDataRata, valImportoRata, strDescrizionePagamento, _
                                        strDescrizioneDoc, valTotImportoDoc, strAccreditoIn, intIDConto)
            Else       ' Prevede più pagamenti
                ' The instalment count equals the number of rows the reader below returns, since
                ' both queries filter on the same mode.
                intNums = intNumRate
                ' Even share before any adjustment. Example: 700 over 3 gives 233.333..., which
                ' CalcolaUltimaRata receives together with the row position and the total.
                valImportoRata = valTotImportoDoc / intNums
                Dim numRiga As Integer = 0

                ' 05/01/2012 ordina gli eventuali record in ordine di giorni
                Dim sqlComando = "SELECT * FROM TabRatePagamenti WHERE IDModPagamento = " & intIDmodPagamento & " ORDER BY nGiorniScad"

                ' CloseConnection ties the connection to the reader, so disposing the reader at
                ' the end of the Using block also closes the connection.
                Using mySqlc = VariabiliGlobali.cl._command_for_SqlDataReader(sqlComando, Nothing, Nothing, 0)
                    ' Instalments come ordered by days, so grid rows follow due-date order.
                    Using sqlrs As SqlDataReader = mySqlc.ExecuteReader(CommandBehavior.CloseConnection)
                        ' valori prelevati da tabella rate
                        Dim opzMesPagam As Boolean, intgg As Integer
                        Dim valDataRata As Date
                        Dim decRata As Decimal

                        ' Each record produces exactly one grid row; numRiga is its 1-based
                        ' position, used by CalcolaUltimaRata and not as the grid index.
                        While sqlrs.Read()
                            ' Counter is advanced before use, so the first instalment is number 1.
                            numRiga += 1           ' incrementa il num della riga del gv
                            opzMesPagam = DbBoolean(sqlrs("PagFineMese"))
                            intgg = DbInteger(sqlrs("nGiorniScad"))

                            ' 30/04/2015
                            '   calcola la data della rata partendo dalla data del documento:
                            '   se i giorni sono multipli di 30 aggiunge i mesi, altrimenti i giorni
                            '   poi controlla se modalità con saldo fine mese

                            valDataRata = dataBase.Value.Date
                            ' Multiples of 30 become whole months, others plain days. Example: the
                            ' 15th plus 60 days gives AddMonths(2), the 15th two months later; 45
                            ' days gives AddDays(45); 0 keeps the document date. From the 31st,
                            ' AddMonths clamps to the last day of a shorter month.
                            If intgg <> 0 AndAlso ((intgg Mod 30) = 0) Then
                                valDataRata = dataBase.Value.Date.AddMonths(intgg \ 30)
                            Else
                                valDataRata = dataBase.Value.Date.AddDays(intgg)
                            End If

                            ' End-of-month modes move the date to the last day of its month, and
                            ' only then may the extra days be added.
                            If opzMesPagam = True Then
                                Dim giorniMese As Integer = Date.DaysInMonth(valDataRata.Year, valDataRata.Month)
                                ' Example: a date on the 10th of a 30-day month becomes the 30th;
                                ' with extra days enabled and nGiorniAdd 10 it moves on to the
                                ' 10th of the next month.
                                valDataRata = New Date(valDataRata.Year, valDataRata.Month, giorniMese)

                                ' 30/04/2015 spostato dentro a blocco fine mese
                                '
                                If opzAddGgFM = True Then valDataRata = valDataRata.AddDays(intGgAdd)
                            End If

                            ' The amount of this row comes from CalcolaUltimaRata, which gets the
                            ' count, the position, the even share and the residual.
                            decRata = CalcolaUltimaRata(intNums, numRiga, valImportoRata, valTotImportoDoc)

                            ' indice dove inserire la nuova riga
                            Dim addY = dgRatePagamenti.Rows.Add()
                            ' Each row receives the residual as its document amount, not the full
                            ' document total.
                            InserisciRateInDataGrid(addY, intIDmodPagamento, valDataRata.Date, decRata _
                                                    , strDescrizionePagamento, strDescrizioneDoc _
                                                    , valTotImportoDoc, strAccreditoIn, intIDConto)
                        End While
                    End Using
                End Using
            End If
            ' aggiorna il saldo dei pagamenti
            RicalcolaSaldoPagamenti()
        Catch ex As Exception
            ' Any failure here, including from queries or the reader, leaves the rows already
            ' added in the grid.
            MessageBox.Show("Errore durante la generazione delle rate di pagamento." & Environment.NewLine & ex.Message,
                            "Rate pagamenti", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the sum of dgImportoRata over every grid row; the result is typed Object because no
    ''' return type is declared.
    ''' </summary>
    Function Somma_ImportiRate()
        Dim ValImportoRate As Decimal
        Dim i As Integer

        For i = 0 To dgRatePagamenti.RowCount - 1
            ' Cell values are added with late binding, so each value must be convertible to a
            ' number.
            ValImportoRate += dgRatePagamenti("dgImportoRata", i).Value
        Next

        Return ValImportoRate
    End Function

    ''' <summary>
    ''' Aggiunge una riga al datagrid Rate pagamenti
    ''' </summary>
    ''' <param name="numRiga">indice  dove inserire la nuova riga</param>
    ''' <param name="intIDmodPagamento">ID modalità di pagamento</param>
    ''' <param name="DataRata">Data della rata</param>
    ''' <param name="valImportoRata">Importo da pagare</param>
    ''' <param name="strDescrPagamento">Descrizione modalità di pagamento</param>
    ''' <param name="strDescrizioneDocumento">Descrizione del documento che origina la rata</param>
    ''' <param name="valTotImportoDoc">Totale del documento</param>
    ''' <param name="strAccreditoIn">Codice senza spazi che indichi se in banca,posta o rimessa diretta</param>
    ''' <param name="intIDTipoConto"></param>
    ''' <remarks></remarks>
    Public Sub InserisciRateInDataGrid(ByVal numRiga As Integer, _
                                      ByVal intIDmodPagamento As Integer, _
                                      ByVal DataRata As Date?, _
                                      ByVal valImportoRata As Decimal, _
                                      ByVal strDescrPagamento As String, _
                                      ByVal strDescrizioneDocumento As String, _
                                      ByVal valTotImportoDoc As Decimal, _
                                      ByVal strAccreditoIn As String, _
                                      ByVal intIDTipoConto As Integer)
        Try
            ' A negative index is ignored silently and leaves the grid unchanged.
            If numRiga < 0 Then Exit Sub

            ' se numRiga supera il numero righe o la riga è la riga nuova, crea una nuova riga
            If numRiga >= dgRatePagamenti.Rows.Count OrElse dgRatePagamenti.Rows(numRiga).IsNewRow Then
                ' An out-of-range index or the placeholder row gets a real row appended, and that
                ' row's index is used from then on.
                numRiga = dgRatePagamenti.Rows.Add()
            End If

            strDescrPagamento = SafeText(strDescrPagamento).Trim()
            strDescrizioneDocumento = SafeText(strDescrizioneDocumento).Trim()
            strAccreditoIn = SafeText(strAccreditoIn).Trim()

            Dim PagamentoImmediato As Boolean = False
            Dim opzEntrata As Boolean = False
            Dim opzUscita As Boolean = False

            Dim importoPagato As Decimal = 0
            Dim ValRimanenza As Decimal = 0

            ' The id field is preferred; the text box is read only when the field is 0, as for a
            ' document not yet saved.
            Dim valIDDocumento As Integer = DbInteger(intIDDocumento)
            ' On a document that has no id yet both sources can yield 0, and the row carries that
            ' value.
            If valIDDocumento = 0 Then valIDDocumento = DbInteger(txtIDDoc.Text)

            ' assicura un valore valido per le ricerche associate al cliente selezionato
            intIDCliente = DbInteger(txtIDAnagrafica.Text)

            ' ottiene la descrizione del tipo pagamento (Es. BB, RB, CO ecc.)
            Dim strTipoPagamento As String = ""
            ' The type code is only looked up for a real mode id; otherwise the column is written
            ' empty.
            If intIDmodPagamento > 0 Then
                strTipoPagamento = SafeText(VariabiliGlobali.cl.sqlScalar_str(
                                        "SELECT TipoPagamento FROM TabModalitaPagamento WHERE IDModPagamento = " & intIDmodPagamento)).Trim()
            End If

            ' in base al tipo documento stabilisce se la rata va in entrata o in uscita
            Select Case intTipoDocumento
                ' Same type list that InserisciRateInCollection accepts; all of these but 12 are
                ' incoming, 12 is outgoing, and any other type defaults to incoming.
                Case eTipoDoc.Fatture, eTipoDoc.FatturaProforma, eTipoDoc.VenditaDiretta, eTipoDoc.RicevuteFiscale
                    opzEntrata = True
                    opzUscita = False
                Case eTipoDoc.notediAccredito
                    opzEntrata = False
                    opzUscita = True
                Case Else
                    opzEntrata = True
                    opzUscita = False
            End Select

            ' Verifica se è pagamento immediato o posticipato
            If intIDmodPagamento > 0 Then
                ' An immediate mode marks the row paid in full on its due date.
                PagamentoImmediato = ModSQL_TabModalitaPagamento.SQL_PagamentoImmediato_InTabModalitaPagamento(intIDmodPagamento)
            End If

            ' Example: a 500 row in an immediate mode gets paid 500, residual 0, the due date as
            ' payment date and the paid flag set; in a deferred mode it gets paid 0 and residual
            ' 500.
            If PagamentoImmediato = True Then
                '   Si tratta di uno degli incassi immediati
                If DataRata IsNot Nothing Then
                    dgRatePagamenti.Rows(numRiga).Cells("dgDataPagamento").Value = DataRata.Value.Date
                Else
                    dgRatePagamenti.Rows(numRiga).Cells("dgDataPagamento").Value = Nothing
                End If

                importoPagato = valImportoRata
            Else
                '   è un pagamento non immediato
                dgRatePagamenti.Rows(numRiga).Cells("dgDataPagamento").Value = Nothing
                importoPagato = 0
            End If

            ' Residual of the row is always either zero or the whole instalment amount, since
            ' partial payments are never set here.
            ValRimanenza = valImportoRata - importoPagato

            ' data del documento: se non valorizzata usa quella del DateTimePicker
            Dim dataDocumentoEffettivo As Date? = ToNullableDate(DataDocumento)
            ' DataDocumento is set by InserisciRateInCollection; when this method is called before
            ' that, the picker supplies the date.
            If dataDocumentoEffettivo Is Nothing Then dataDocumentoEffettivo = ToNullableDate(DataDoc.Value)

            ' Number written to dgNumeroDocumento: number, second part, then year.
            Dim strNumDocumento As String = SafeText(txtNumDoc.Text).Trim() & SafeText(cmbNr2.Text).Trim() & SafeText(txtNumerazAnno.Text).Trim()

            ' 0 marks the row as not yet stored, and the delete button relies on this to skip the
            ' partial-payment check.
            dgRatePagamenti.Rows(numRiga).Cells("dgIDPagamento").Value = 0
            dgRatePagamenti.Rows(numRiga).Cells("dgIDDocumento").Value = valIDDocumento
            dgRatePagamenti.Rows(numRiga).Cells("dgIDModPagamento").Value = intIDmodPagamento

            If DataRata IsNot Nothing Then
                dgRatePagamenti.Rows(numRiga).Cells("dgDataRata").Value = DataRata.Value.Date
            Else
                dgRatePagamenti.Rows(numRiga).Cells("dgDataRata").Value = Nothing
            End If

            dgRatePagamenti.Rows(numRiga).Cells("dgImportoRata").Value = valImportoRata

            dgRatePagamenti.Rows(numRiga).Cells("dgDescrizionePagamento").Value = strDescrPagamento
            ' The paid flag mirrors the immediate-payment test, which the delete button does not
            ' read; it reads the deposit flag instead.
            dgRatePagamenti.Rows(numRiga).Cells("dgSaldato").Value = PagamentoImmediato
            dgRatePagamenti.Rows(numRiga).Cells("dgEntrata").Value = opzEntrata
            dgRatePagamenti.Rows(numRiga).Cells("dgUscita").Value = opzUscita
            dgRatePagamenti.Rows(numRiga).Cells("dgAcconto").Value = False

            dgRatePagamenti.Rows(numRiga).Cells("dgTipoDocumento").Value = intTipoDocumento
            dgRatePagamenti.Rows(numRiga).Cells("dgDescrizioneDoc").Value = strDescrizioneDocumento
            dgRatePagamenti.Rows(numRiga).Cells("dgNumeroDocumento").Value = strNumDocumento
            dgRatePagamenti.Rows(numRiga).Cells("dgImportoDocumento").Value = valTotImportoDoc

            ' Every row is credited to the customer on the document, and the supplier id is always
            ' written as 0.
            dgRatePagamenti.Rows(numRiga).Cells("dgIDAnagrafica").Value = intIDCliente
            ' se Vendite riportano 0 (perche vanno in dgIDAnagrafica)
            dgRatePagamenti.Rows(numRiga).Cells("dgIDFornitore").Value = 0

            ' prese dalla textbox del documento
            dgRatePagamenti.Rows(numRiga).Cells("dgRagSociale").Value = SafeText(txtNomInModifica.Text).Trim()

            If dataDocumentoEffettivo IsNot Nothing Then
                dgRatePagamenti.Rows(numRiga).Cells("dgDataFattura").Value = dataDocumentoEffettivo.Value.Date
            Else
                dgRatePagamenti.Rows(numRiga).Cells("dgDataFattura").Value = Nothing
            End If

            ' Solo per modalità pagamento
            dgRatePagamenti.Rows(numRiga).Cells("dgAccreditoInConto").Value = strAccreditoIn
            dgRatePagamenti.Rows(numRiga).Cells("dgTipoConto").Value = intIDTipoConto

            ' Solo quando è cliente
            dgRatePagamenti.Rows(numRiga).Cells("dgBloccato").Value = False

            dgRatePagamenti.Rows(numRiga).Cells("dgImportoSaldato").Value = importoPagato
            dgRatePagamenti.Rows(numRiga).Cells("dgImportoResiduo").Value = ValRimanenza

            dgRatePagamenti.Rows(numRiga).Cells("dgTipoPagamento").Value = strTipoPagamento
            ' impostazione dati banca azienda e nominativo (default da documento o default predefinita)
            '
            Dim IDBancaNOMI As Integer = 0
            Dim IDBancaAziendaLoc As Integer = 0
            Dim strDescrBancaAzienda As String = ""
            Dim strDescrbancaNominativo As String = ""

            ' Company bank details are filled only for modes credited to "Banca"
            ' (case-insensitive); other modes leave the company bank at 0 with an empty
            ' description.
            If String.Compare(strAccreditoIn, "Banca", True) = 0 Then
                '   Carica IDBancaAzienda
                IDBancaAziendaLoc = DbInteger(txtIDBancaNs.Text)

                ' First fallback: the bank set on the payment mode itself.
                If IDBancaAziendaLoc = 0 AndAlso intIDmodPagamento > 0 Then
                    IDBancaAziendaLoc = VariabiliGlobali.cl._sqlScalar_int(
                        "SELECT IDBanca FROM TabModalitaPagamento WHERE IDModPagamento = " & intIDmodPagamento, Nothing)
                End If

                ' Last fallback: the default bank of the anagrafica held in idAnagraficaAzienda
                ' for the current company, the first by name when several are marked default.
                If IDBancaAziendaLoc = 0 Then
                    Dim idAnagraficaAzienda As Integer = 0 ' da personalizzare.
                    ' When no default bank exists the id stays 0, and no description is looked up.
                    IDBancaAziendaLoc = VariabiliGlobali.cl._sqlScalar_int(
                        "SELECT TOP 1 IDBanca FROM TabBanche WHERE IDAnagrafica = " & idAnagraficaAzienda &
                        " AND IDAzienda = " & VariabiliGlobali.intIDAziendaCorrente &
                        " AND Predefinito = 1 ORDER BY NomeBanca", Nothing)
                End If

                '   e relativa descrizione da visualizzare
                If IDBancaAziendaLoc <> 0 Then
                    strDescrBancaAzienda = SafeText(VariabiliGlobali.cl.sqlScalar_str(
                                                        "SELECT NomeBanca FROM TabBanche WHERE IDBanca = " & IDBancaAziendaLoc)).Trim()

                    Dim IBANsel As String = SafeText(VariabiliGlobali.cl.sqlScalar_str(
                                                        "SELECT IBAN FROM TabBanche WHERE IDBanca = " & IDBancaAziendaLoc)).Trim()
                    ' Example: bank "Banca X" with IBAN "IT00" becomes "Banca X iban : IT00";
                    ' without an IBAN only the name is shown.
                    If IBANsel <> "" Then IBANsel = " iban : " & IBANsel
                    strDescrBancaAzienda += IBANsel
                End If
            End If


            ' The customer's default bank is looked up for every mode, not only bank modes; with
            ' no customer or no default bank the id stays 0 and the description empty.
            If intIDCliente <> 0 Then ' è Cliente
                ' ricava il suo conto predefinito
                Dim dsCliente As DataSet
                ' Restricted to the current company and to banks marked default; only the first by
                ' name is used.
                dsCliente = MosSQL_tabelle.SQL_DSTabBanche("WHERE IDAnagrafica = " & intIDCliente & " AND IDAzienda = " & VariabiliGlobali.intIDAziendaCorrente &
                        " AND Predefinito = 1 ", "ORDER BY NomeBanca")

                If dsCliente IsNot Nothing AndAlso dsCliente.Tables.Count > 0 AndAlso dsCliente.Tables(0).Rows.Count > 0 Then
                    Dim drCliente As DataRow = dsCliente.Tables(0).Rows(0)
                    '   carica il suo id banca
                    ' prelevato da IDAnagrafica

                    IDBancaNOMI = DbInteger(drCliente("IDBanca"))
                    ' e relativa descrizione da visualizzare
                    strDescrbancaNominativo = SafeText(drCliente("NomeBanca")).Trim()
                    Dim IBANsel As String = SafeText(drCliente("IBAN")).Trim()
                    If IBANsel <> "" Then IBANsel = " iban : " & IBANsel
                    strDescrbancaNominativo += IBANsel
                End If
            End If
            ' Ids and descriptions are written together, so the id columns and the visible text
            ' always come from the same bank.
            dgRatePagamenti.Rows(numRiga).Cells("dgIDBancaNominativo").Value = IDBancaNOMI
            dgRatePagamenti.Rows(numRiga).Cells("dgIDBancaAzienda").Value = IDBancaAziendaLoc
            ' inserisce descrizione banche su griglia visualizzazione (che viene gestita parallelamente
            ' a quella degli ID come caricamento e registrazione).
            dgRatePagamenti.Rows(numRiga).Cells("dgDescrBancaAzienda").Value = strDescrBancaAzienda
            dgRatePagamenti.Rows(numRiga).Cells("dgDescrbancaNominativo").Value = strDescrbancaNominativo

            ' se esiste una colonna di nome ColAssegnoIncassato, la deflagga
            ' questa colonna però si attiva solo nel caso assegni solo per gestioni specifiche.
            If dgRatePagamenti.Columns.Contains("ColAssegnoIncassato") Then
                ' Optional columns are reset only when the grid has them, so grids without these
                ' columns do not fail on lookup.
                dgRatePagamenti.Rows(numRiga).Cells("ColAssegnoIncassato").Value = False
            End If
            If dgRatePagamenti.Columns.Contains("ColDataVersAssegni") Then
                dgRatePagamenti.Rows(numRiga).Cells("ColDataVersAssegni").Value = Nothing
            End If
            If dgRatePagamenti.Columns.Contains("dgNote") Then
                dgRatePagamenti.Rows(numRiga).Cells("dgNote").Value = ""
            End If
            ' aggiorna il saldo dei pagamenti
            RicalcolaSaldoPagamenti()

            ' aggiorna la codifica dei pagamenti per la fattura elettronica
            If intIDmodPagamento > 0 Then
                ' The electronic-invoice payment coding is refreshed after every row, using the
                ' mode of that row.
                aggiornaCodificaPagamentiInFattElettronica(intIDmodPagamento)
            End If
        Catch ex As Exception
            MessageBox.Show("Errore durante l'inserimento della rata nel dettaglio pagamenti." & Environment.NewLine & ex.Message,
                            "Inserimento rate", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the current instalment row. Saved, non-deposit rows are blocked while partial
    ''' payments exist and are otherwise only removed from the grid; deposit rows also have their
    ''' payment details and accounting entries deleted from the database.
    ''' </summary>
    Private Sub btnEliminaPagamento_Click(sender As Object, e As EventArgs) Handles btnEliminaPagamento.Click

        ' With no rows there is nothing to remove; the current cell is used to pick the row.
        If dgRatePagamenti.RowCount = 0 Then Exit Sub
        '  ****************************************
        Dim RigaCorrente As Integer = dgRatePagamenti.CurrentCell.RowIndex()
        ' The deposit flag decides the path: deposits clear database records, other rows are only
        ' taken out of the grid.
        Dim AccontoSaldato As Boolean = CBool(dgRatePagamenti("dgAcconto", RigaCorrente).Value)
        Dim IDPagamento As Integer
        '   dgIDPagamento
        If Not IsDBNull(dgRatePagamenti("dgIDPagamento", RigaCorrente).Value) Then
            ' An empty id is treated as 0, the id of a row never stored.
            IDPagamento = dgRatePagamenti("dgIDPagamento", RigaCorrente).Value
        Else
            IDPagamento = 0
        End If

        ' Only a stored, non-deposit row needs the partial-payment check; unsaved rows go straight
        ' to confirmation.
        If IDPagamento <> 0 And AccontoSaldato = False Then

            ' 17/12/2010 prima di cancellare ricerca se sono presenti eventuali
            ' pagamenti parziali della rata e se ci sono impedisce l'eliminazione
            Dim ValImportoParziale As Integer
            Dim strSql As String

            ' Counts detail records of this payment; any count above zero means part of the
            ' instalment has already been collected.
            strSql = "Select COUNT(*) FROM TabPagamentiDettagli WHERE IDPagamento = " & IDPagamento & ""

            ValImportoParziale = VariabiliGlobali.cl._sqlScalar_int(strSql, Nothing)

            ' Example: two partial payments recorded on the instalment give a count of 2 and block
            ' the removal with a warning.
            If ValImportoParziale <> 0 Then
                MessageBox.Show(
                    "Sono presenti pagamenti parziali all'interno della rata." & Environment.NewLine &
                    "Eliminare tali pagamenti prima di procedere.",
                    "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            ' Confirmation and removal from the grid only; the stored payment row itself is not
            ' deleted here.
            Call _ConfermaEliminazioneRataPagamenti()
        Else
            ' Deposits are removed with their details and accounting entries, matched on both
            ' document and payment id.
            If AccontoSaldato = True Then
                If MessageBox.Show("Vuoi eliminare la riga selezionata?" & Environment.NewLine &
                     "Attenzione: i pagamenti verranno rigenerati in base alla modalità selezionata.",
                     My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) =
                     DialogResult.Yes Then
                    ' Cancella i dettagli del pagamento saldato
                    VariabiliGlobali.cl._sql_comando(
                        String.Format("DELETE FROM TabPagamentiDettagli WHERE IDDocumento = {0} AND IDPagamento = {1}", intIDDocumento, IDPagamento), "")
                    ' Cancella i movimenti dalla prima nota
                    VariabiliGlobali.cl._sql_comando(
                        String.Format("DELETE FROM TabPrimaNotaContabile WHERE IDDocumento = {0} AND IDPagamento = {1}", intIDDocumento, IDPagamento), "")

                    ' The grid row is removed only after both deletes, and the totals are
                    ' refreshed afterwards.
                    dgRatePagamenti.Rows.RemoveAt(RigaCorrente)
                    RicalcolaSaldoPagamenti()
                End If
            Else
                ' Chiama procedura di conferma eliminazione
                Call _ConfermaEliminazioneRataPagamenti()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation and removes the current row from the grid only, then refreshes the
    ''' totals; nothing is written to the database.
    ''' </summary>
    Private Sub _ConfermaEliminazioneRataPagamenti()

        If MessageBox.Show("Vuoi eliminare la riga selezionata?" & Environment.NewLine &
                     "Attenzione: i pagamenti verranno rigenerati in base alla modalità selezionata.",
                     My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) =
                     DialogResult.Yes Then
            ' The row is read again after the dialog, so it is the current row at the moment of
            ' confirmation.
            Dim RigaCorrente As Integer = dgRatePagamenti.CurrentCell.RowIndex()

            dgRatePagamenti.Rows.RemoveAt(RigaCorrente)

            ' aggiorna il saldo dei pagamenti
            RicalcolaSaldoPagamenti()
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the payment totals, asking first only when instalment rows exist.
    ''' </summary>
    Private Sub btnRicalcolaScadenza_Click(sender As Object, e As EventArgs)
        ' An empty grid has nothing to disturb, so totals are refreshed without asking.
        If dgRatePagamenti.RowCount = 0 Then
            Call RicalcolaSaldoPagamenti()
        Else


            ' Declining leaves both grid and totals as they were.
            If MessageBox.Show("Dopo l'inserimento aggiornare le rate " & Environment.NewLine & "Vuoi proseguire?",
                                "Conferma inserimento Acconto", MessageBoxButtons.YesNo, MessageBoxIcon.Question) =
            DialogResult.Yes Then
                Call RicalcolaSaldoPagamenti()
            End If
        End If
    End Sub

#End Region
End Class
