Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports System.Text
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Drawing2D
Imports System.Globalization
Imports System.Drawing.Imaging
Imports System.Linq

Partial Public Class Form_Articoli
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Aggiorna il nomeFile cover nella tabella Articoli
    ''' </summary>
    Private Sub UpdateImgCoverInArticoli(ByVal strNomeFileImmagine As String, ByVal intIDArt As Integer)
        ' The file name and article ID reach the statement only through the @-placeholders filled
        ' from sqlPar, so the text of the name is never spliced into the SQL; only the row whose
        ' IDArticolo matches is targeted.
        Dim SqlCmd As String = "UPDATE ARTICOLI SET [NomeFileImmagine] = @NomeFileImmagine WHERE IDArticolo = @IDArticolo "
        Dim sqlPar As New Dictionary(Of String, Object) From {
            {"@NomeFileImmagine", strNomeFileImmagine},
            {"@IDArticolo", intIDArt}
        }

        ' Any failure is shown in a message box and then swallowed, so the caller carries on as if
        ' the update had run.
        Try
            cl._ExecuteNonQueryParam(SqlCmd, sqlPar, "")
        Catch ex As Exception
            MessageBox.Show("Errore in: AddImageProduct " & vbCrLf & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the price lists only for an article that has none yet: it reads the VAT code and
    ''' article ID, exits if lists already exist, seeds the grid from the four-decimal purchase
    ''' price, registers the lists and reloads the list grid.
    ''' </summary>
    Private Sub btnRigeneraListini_Click(sender As Object, e As EventArgs) Handles btnRigeneraListini.Click
        Try
            Dim IDCodIVA As Integer = Convert.ToInt32(Me.cmbCodiceIVA.SelectedValue)
            ' Convert.ToInt32 throws on empty or non-numeric text; the exception lands in the
            ' Catch below, which shows it in a message box.
            Dim intIDArticolo As Integer = Convert.ToInt32(Trim(txtIDArticolo.Text))

            ' An ID of 0 stops here before any query runs.
            If intIDArticolo = 0 Then Exit Sub
            ' Any TabListiniPrezzi row already referencing the article stops the regeneration, so
            ' existing lists are never added to a second time.
            If cl._sqlScalar_int($"SELECT COUNT(ID) AS CONTA FROM TabListiniPrezzi WHERE IDArticolo = {intIDArticolo}", Nothing) > 0 Then Exit Sub

            Dim PrzAcq_Dec4 As Decimal
            ' Empty text gives a price of 0; otherwise CDec parses with the current culture, so
            ' "1,2345" under an Italian culture becomes 1.2345, and non-numeric text throws into
            ' the Catch.
            If VerificaLunghezzaNulla.Len2(Me.txtPrzAcq4Dec.Text) = 0 Then
                PrzAcq_Dec4 = 0
            Else
                PrzAcq_Dec4 = CDec(Me.txtPrzAcq4Dec.Text)
            End If

            ' Only the purchase price is passed on; every other argument is 0. The grid is seeded
            ' first, then RegistraPrezziListino and PopoladgListiniPrezzi run for the same article
            ' and VAT code, in that order.
            InizializzaListiniInDatagrd(0, 0, PrzAcq_Dec4, 0, 0, 0, 0, 0, 0)

            RegistraPrezziListino(intIDArticolo, IDCodIVA)
            PopoladgListiniPrezzi(intIDArticolo)

            ' Reached only when every step above succeeded; after an exception the button stays
            ' visible because the Catch only shows the message.
            btnRigeneraListini.Visible = False

        Catch ex As Exception
            MessageBox.Show("Errore durante la rigenerazione dei listini." & vbCrLf & ex.Message, "Rigenera listini", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtCodRDM_GotFocus(sender As Object, e As EventArgs) Handles txtCodRDM.GotFocus
        ' The field turns yellow while it has focus and back to white when it loses it.
        YellowColor(txtCodRDM)
    End Sub

    Private Sub txtCodRDM_LostFocus(sender As Object, e As EventArgs) Handles txtCodRDM.LostFocus
        WhiteColor(txtCodRDM)
    End Sub

    ''' <summary>
    ''' Prints whatever dgVendite currently holds, so the report reflects the last filter applied by
    ''' FiltraRapportoVenditeAcqXIDArt rather than a fresh query.
    ''' </summary>
    Private Sub btnStampaMovimentiArticolo_Click(sender As Object, e As EventArgs) Handles btnStampaMovimentiArticolo.Click
        Try
            ' TryCast yields Nothing when the grid is bound to anything other than a DataSet, or
            ' to nothing at all.
            Dim ds As DataSet = TryCast(dgVendite.DataSource, DataSet)
            If ds Is Nothing Then
                MessageBox.Show("Nessun dato disponibile per la stampa.", "Stampa movimenti articolo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The table name must match the one set as dgVendite.DataMember when the grid is
            ' filled; each guard shows its own message and stops before the report form is built.
            If Not ds.Tables.Contains("MovimentazioneArticoli") Then
                MessageBox.Show("La tabella MovimentazioneArticoli non è disponibile.", "Stampa movimenti articolo", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

            Dim dt As DataTable = ds.Tables("MovimentazioneArticoli")
            If dt.Rows.Count = 0 Then
                MessageBox.Show("Non ci sono movimenti da stampare.", "Stampa movimenti articolo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' The period and movement-type texts are read from the option buttons at print time,
            ' not from the query that filled the grid.
            Dim listaReport As List(Of ReportMovimentoArticolo) = ReportMovimentiArticoloHelper.CreaListaDaDataTable(dt)
            Dim titolo As String = "Movimenti articolo"
            Dim periodo As String = CreaDescrizionePeriodoMovimenti()
            Dim filtro As String = CreaDescrizioneFiltroMovimenti()
            Dim articolo As String = CreaDescrizioneArticoloReport()

            ' The four totals go to the report as the strings shown in their text boxes, not as
            ' numbers.
            Dim frm As New FormReportMovimentiArticolo(
                listaReport,
                titolo,
                periodo,
                filtro,
                articolo,
                ValoreTextboxReport(txtTotvenduto),
                ValoreTextboxReport(txtTotImpVend),
                ValoreTextboxReport(txtTotAcquistato),
                ValoreTextboxReport(txtTotImportoAcq))
            ' Shown modally, so this handler waits until the report window is closed.
            frm.ShowDialog()
        Catch ex As Exception
            MessageBox.Show("Errore durante la stampa dei movimenti articolo:" & vbCrLf & ex.Message, "Stampa movimenti articolo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' A missing or blank text box becomes "0,00", written with a comma decimal separator; any
    ''' other text is only trimmed, never reformatted.
    ''' </summary>
    Private Function ValoreTextboxReport(ByVal txt As TextBox) As String
        If txt Is Nothing Then Return "0,00"
        If String.IsNullOrWhiteSpace(txt.Text) Then Return "0,00"
        Return txt.Text.Trim()
    End Function

    ''' <summary>
    ''' The first checked option wins; when none is checked, a fixed "not specified" text is
    ''' returned instead of an empty string.
    ''' </summary>
    Private Function CreaDescrizioneFiltroMovimenti() As String
        If opzTutto.Checked Then
            Return "Movimenti: venduto e acquistato"
        ElseIf opzVenduto.Checked Then
            Return "Movimenti: solo venduto"
        ElseIf opzAcquistato.Checked Then
            Return "Movimenti: solo acquistato"
        End If
        Return "Movimenti: filtro non specificato"
    End Function

    Private Function CreaDescrizioneArticoloReport() As String
        ' Joins the trimmed code and description, e.g. "A01" and "Pasta" give "Articolo: A01 -
        ' Pasta".
        Return "Articolo: " & txtCodArticolo.Text.Trim() & " - " & txtDescrizione.Text.Trim()
    End Function

    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click
        Dim dataInizioFiltro As Date
        Dim dataFineFiltro As Date
        Try
            ' The dialog is modal; the range is then read from DataInizio and DataFine, which are
            ' not locals of this handler.
            FiltraIntervalloDate.ShowDialog()

            ' The converted dates only validate the range here; FiltraIn_dgCostiFornitori converts
            ' DataInizio and DataFine again itself when opzDate is checked.
            If Not TryOttieniIntervalloDate(DataInizio, DataFine, dataInizioFiltro, dataFineFiltro) Then
                MessageBox.Show("Intervallo date non valido o non selezionato.", "Filtro costi fornitori", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            FiltraIn_dgCostiFornitori()
        Catch ex As Exception
            MessageBox.Show("Errore durante l'impostazione del filtro date costi fornitori." & vbCrLf & ex.Message, "Filtro costi fornitori", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the article's CARICO movements into dgCostiFornitori, optionally narrowed by a
    ''' supplier-name prefix and by one of the date options, joined to their document lines.
    ''' </summary>
    Public Sub FiltraIn_dgCostiFornitori()
        Try
            Dim intIDFornitore As Integer = 0
            Dim intIDArticolo As Integer = 0

            If VerificaLunghezzaNulla.Len2(cmbFornitore.Text) <> 0 Then
                ' Both IDs default to 0; txtIDFornitore receives the combo's integer value, or "0"
                ' when no usable value is selected.
                intIDFornitore = ValoreSelezionatoComboInteger(cmbFornitore)
            End If

            If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) <> 0 Then
                intIDArticolo = DbInteger(txtIDArticolo.Text)
            End If

            txtIDFornitore.Text = intIDFornitore.ToString

            Dim SQL_WhereCondizDate As New StringBuilder
            Dim strTipoMovimento As String = "CARICO" 'So che sul carico è registrato l'acquisto
            ' The supplier filter matches by name prefix using the combo text, not its ID, so
            ' "Ross" also matches any name starting with "Ross"; Apici is applied to the text
            ' before it is embedded in the quoted literal.
            If Trim(cmbFornitore.Text) <> String.Empty Then
                SQL_WhereCondizDate.Append(" AND (MovimentazioneArticoli.RagSociale_DescNominativo LIKE '" & Apici(Trim(cmbFornitore.Text)) & "%')")
            End If

            ' Current month runs from day 1 to the last day: day 1 plus one month minus one day,
            ' so a 30-day month ends on day 30.
            If opzMeseCorrente.Checked = True Then
                Dim dataInizioMeseCorrente As New Date(intAnnoCorr, intMeseCorr, 1)
                Dim dataFineMeseCorrente As Date = dataInizioMeseCorrente.AddMonths(1).AddDays(-1)
                SQL_WhereCondizDate.Append(CreaCondizioneSqlDataDaA("MovimentazioneArticoli.DataOperazione", dataInizioMeseCorrente, dataFineMeseCorrente))
            ElseIf opzDate.Checked = True Then
                Dim dataInizioFiltro As Date
                Dim dataFineFiltro As Date
                ' An unusable range shows a message and exits, leaving the grid with its previous
                ' contents.
                If Not TryOttieniIntervalloDate(DataInizio, DataFine, dataInizioFiltro, dataFineFiltro) Then
                    MessageBox.Show("Intervallo date non valido.", "Filtro costi fornitori", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                SQL_WhereCondizDate.Append(CreaCondizioneSqlDataDaA("MovimentazioneArticoli.DataOperazione", dataInizioFiltro, dataFineFiltro))
            ElseIf opzAdOggi.Checked Then
                Dim datafiltro As New Date(intAnnoCorr, intMeseCorr, giornoCorr)
                SQL_WhereCondizDate.Append(CreaCondizioneSqlDataFinoA("MovimentazioneArticoli.DataOperazione", datafiltro))
            End If

            ' Fixed conditions: the current article, CARICO movements only, and rows whose Reso is
            ' not 'True'; an ID of 0 still runs the query, with IDArticolo = 0.
            Dim strSQL_tmp As String = " AND (MovimentazioneArticoli.IDArticolo = " & intIDArticolo & ") AND (MovimentazioneArticoli.TipoMovimento = '" & Apici(strTipoMovimento) & "') AND (MovimentazioneArticoli.Reso <> 'True')"
            FormattaDgDettagliCostiFornitori()

            ' The LEFT OUTER JOIN keeps movements with no matching document line, whose detail
            ' columns then come back null. The movement's own unit price is aliased
            ' PrezzoUnitarioScontato so it can sit beside the document line's PrezzoUnitario.
            ' Every appended fragment starts with " AND", so it follows the fixed WHERE directly,
            ' and the results are ordered by operation date.
            Dim sql = "SELECT MovimentazioneArticoli.IDAnagrafica, " _
                          & "MovimentazioneArticoli.IDMovArticoli, " _
                          & "MovimentazioneArticoli.IDArticolo, " _
                          & "MovimentazioneArticoli.IDcategorie, " _
                          & "MovimentazioneArticoli.DataOperazione, " _
                          & "MovimentazioneArticoli.Categoria, " _
                          & "MovimentazioneArticoli.RagSociale_DescNominativo, " _
                          & "MovimentazioneArticoli.Sconto1, " _
                          & "MovimentazioneArticoli.Sconto2, " _
                          & "MovimentazioneArticoli.Sconto3, " _
                          & "MovimentazioneArticoli.Sconto4, " _
                          & "MovimentazioneArticoli.Sconto5, " _
                          & "(MovimentazioneArticoli.PrezzoUnitario) AS PrezzoUnitarioScontato, " _
                          & "MovimentazioneArticoli.Caricato, " _
                          & "MovimentazioneArticoli.Scaricato, " _
                          & "MovimentazioneArticoli.IDMagazzino, " _
                          & "TabDocumenti_Dettaglio.PrezzoUnitario, " _
                          & "TabDocumenti_Dettaglio.IDDocumento, " _
                          & "TabDocumenti_Dettaglio.IDTipoDocumento " _
                          & "FROM MovimentazioneArticoli " _
                          & "LEFT OUTER JOIN TabDocumenti_Dettaglio " _
                          & "ON MovimentazioneArticoli.IDArticolo = TabDocumenti_Dettaglio.IDarticolo " _
                          & "AND MovimentazioneArticoli.IDDocumento = TabDocumenti_Dettaglio.IDDocumento " _
                          & "WHERE MovimentazioneArticoli.IDAnagrafica <> 0 AND MovimentazioneArticoli.IDMovArticoli > 0 " & strSQL_tmp & SQL_WhereCondizDate.ToString & " ORDER BY MovimentazioneArticoli.DataOperazione"

            ' With AutoGenerateColumns off, only the columns already defined on the grid are
            ' shown; DataMember picks the table by the same name passed to _DataSet.
            dgCostiFornitori.AutoGenerateColumns = False
            dgCostiFornitori.DataSource = cl._DataSet(sql, "MovimentazioneArticoli")
            dgCostiFornitori.DataMember = "MovimentazioneArticoli"

        Catch ex As Exception
            MessageBox.Show("Errore durante il filtro dei costi fornitori." & vbCrLf & ex.Message, "Filtro costi fornitori", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    ''' <summary>
    ''' Builds a WHERE fragment from the movement-type option and the date option, loads the
    ''' movements from one of two sources, binds them to dgVendite and then sums the totals.
    ''' </summary>
    Public Sub FiltraRapportoVenditeAcqXIDArt(ByVal intIDArt As Integer)
        Try
            ' After DbInteger, an ID of 0 clears both panel highlights and exits without touching
            ' the grid.
            intIDArt = DbInteger(intIDArt)

            If intIDArt = 0 Then
                panAcquistato.BackColor = Color.Transparent
                panVenduto.BackColor = Color.Transparent
                Exit Sub
            End If

            Dim SQL_Where As String = ""

            ' Caricato = 0 selects sales and Caricato <> 0 purchases; each choice also sets which
            ' quantity and date columns are visible, the price header and which panels are
            ' highlighted.
            If opzTutto.Checked = True Then 'per cercare qualsiasi movimento
                SQL_Where = "AND IDArticolo = " & intIDArt & " AND IDArticolo <> 0 "

                dgVendite.Columns("Scaricato_VenditeEAcquisti").Visible = True
                dgVendite.Columns("Caricato_VenditeEAcquisti").Visible = True
                dgVendite.Columns("PrezzoUnitario_VenditeEAcquisti").HeaderText = "Prz Vendita/Acq."
                dgVendite.Columns("colDataFattAcquisto").Visible = True
                dgVendite.Columns("DataOperazione_VenditeEAcquisti").Visible = True

                panAcquistato.BackColor = Color.YellowGreen
                panVenduto.BackColor = Color.YellowGreen
            ElseIf opzVenduto.Checked = True Then 'per cercare solamente il venduto
                ' Each fragment starts with "AND" and ends with a space, and the date fragments
                ' start with " AND", so plain concatenation keeps the clauses separated.
                SQL_Where = "AND IDArticolo = " & intIDArt & " AND Caricato = 0 AND IDArticolo <> 0 "

                dgVendite.Columns("Scaricato_VenditeEAcquisti").Visible = True
                dgVendite.Columns("Caricato_VenditeEAcquisti").Visible = False
                dgVendite.Columns("PrezzoUnitario_VenditeEAcquisti").HeaderText = "Prz Vendita"
                dgVendite.Columns("DataOperazione_VenditeEAcquisti").Visible = True
                dgVendite.Columns("colDataFattAcquisto").Visible = False

                panAcquistato.BackColor = Color.Transparent
                panVenduto.BackColor = Color.YellowGreen
            ElseIf opzAcquistato.Checked = True Then 'per cercare solamente gli acquistati
                SQL_Where = "AND IDArticolo = " & intIDArt & " AND Caricato <> 0 AND IDArticolo <> 0 "

                dgVendite.Columns("Scaricato_VenditeEAcquisti").Visible = False
                dgVendite.Columns("Caricato_VenditeEAcquisti").Visible = True
                dgVendite.Columns("PrezzoUnitario_VenditeEAcquisti").HeaderText = "Prz Acq."
                dgVendite.Columns("DataOperazione_VenditeEAcquisti").Visible = False
                dgVendite.Columns("colDataFattAcquisto").Visible = True

                panAcquistato.BackColor = Color.YellowGreen
                panVenduto.BackColor = Color.Transparent
            End If

            Dim strCondizDate As String = ""
            ' The normalized picker range is stored back into DataInizio and DataFine, so the
            ' supplier-cost filter later works on the same range.
            If opzEDCercaPerDate.Checked = True Then
                Dim dataInizioFiltro As Date = ED_DataInizio.Value.Date
                Dim dataFineFiltro As Date = ED_DataFine.Value.Date
                NormalizzaIntervalloDate(dataInizioFiltro, dataFineFiltro)
                DataInizio = dataInizioFiltro
                DataFine = dataFineFiltro
                strCondizDate = CreaCondizioneSqlDataDaA("DataOperazione", dataInizioFiltro, dataFineFiltro)
            ElseIf opzEDGiornoCorr.Checked = True Then
                ' Start and end are the same day, which becomes >= that day at midnight and < the
                ' next day at midnight.
                Dim datafiltro As New Date(intAnnoCorr, intMeseCorr, giornoCorr)
                strCondizDate = CreaCondizioneSqlDataDaA("DataOperazione", datafiltro, datafiltro)
            ElseIf opzEDMeseCorrente.Checked = True Then
                Dim dataInizioMeseCorrente As New Date(intAnnoCorr, intMeseCorr, 1)
                Dim dataFineMeseCorrente As Date = dataInizioMeseCorrente.AddMonths(1).AddDays(-1)
                strCondizDate = CreaCondizioneSqlDataDaA("DataOperazione", dataInizioMeseCorrente, dataFineMeseCorrente)
            ElseIf opzEDFinoAdOggi.Checked = True Then
                Dim datafiltro As New Date(intAnnoCorr, intMeseCorr, giornoCorr)
                strCondizDate = CreaCondizioneSqlDataFinoA("DataOperazione", datafiltro)
            End If
            SQL_Where = SQL_Where & strCondizDate

            Dim dsMovimenti As DataSet

            ' The clUSB query is used only when clUSB.USB_Serv_Backup_Active is true,
            ' USB_Drive_Backup_IsGone returns true and the article's colBACK bit is set; every
            ' other case uses ModSQL_MOvimentazione.
            If clUSB.USB_Serv_Backup_Active Then
                Dim ArtVisB As Boolean = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI WHERE IDArticolo = " & intIDArticolo)

                If clUSB.USB_Drive_Backup_IsGone() AndAlso ArtVisB Then
                    dsMovimenti = clUSB.SQL_DSMovimentazioneArticoli(SQL_Where, Nothing)
                Else
                    dsMovimenti = GalsaNor.ModSQL_MOvimentazione.SQL_DSMovimentazioneArticoli(SQL_Where, Nothing)
                End If

            Else
                dsMovimenti = GalsaNor.ModSQL_MOvimentazione.SQL_DSMovimentazioneArticoli(SQL_Where, Nothing)
            End If

            ' The DataMember name is the table name the print handler later checks for.
            dgVendite.AutoGenerateColumns = False
            dgVendite.DataSource = dsMovimenti
            dgVendite.DataMember = "MovimentazioneArticoli"

            ' Totals are computed from the same DataSet just bound, before the grid is formatted.
            SommaTotali_VenditaEAcquisti(dsMovimenti)
            FormattaDgDettaglivendite()
        Catch ex As Exception
            MessageBox.Show("Errore durante il filtro dei movimenti articolo." & vbCrLf & ex.Message, "Movimenti articolo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Picker changes refilter only when an article ID is shown and the by-dates option is on; the
    ''' other date options ignore the pickers. The filter receives intIDArticolo, not the text box
    ''' value.
    ''' </summary>
    Private Sub ED_DataInizio_ValueChanged(sender As Object, e As EventArgs) Handles ED_DataInizio.ValueChanged
        Try
            If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then Exit Sub
            If opzEDCercaPerDate.Checked = False Then Exit Sub

            FiltraRapportoVenditeAcqXIDArt(intIDArticolo)
        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiornamento della data iniziale." & vbCrLf & ex.Message, "Filtro movimenti articolo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same guards and refilter as the start-date handler.
    ''' </summary>
    Private Sub ED_DataFine_ValueChanged(sender As Object, e As EventArgs) Handles ED_DataFine.ValueChanged
        Try
            If VerificaLunghezzaNulla.Len2(txtIDArticolo.Text) = 0 Then Exit Sub
            If opzEDCercaPerDate.Checked = False Then Exit Sub

            FiltraRapportoVenditeAcqXIDArt(intIDArticolo)
        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiornamento della data finale." & vbCrLf & ex.Message, "Filtro movimenti articolo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' For the by-dates option, reversed pickers are swapped before printing, so a start on the
    ''' 20th and an end on the 5th print as "dal 05/... al 20/...", in dd/MM/yyyy form.
    ''' </summary>
    Private Function CreaDescrizionePeriodoMovimenti() As String
        If opzEDCercaPerDate.Checked Then
            Dim dataInizioPeriodo As Date = ED_DataInizio.Value.Date
            Dim dataFinePeriodo As Date = ED_DataFine.Value.Date
            NormalizzaIntervalloDate(dataInizioPeriodo, dataFinePeriodo)
            Return "Periodo: dal " & dataInizioPeriodo.ToString("dd/MM/yyyy") & " al " & dataFinePeriodo.ToString("dd/MM/yyyy")
        ElseIf opzEDGiornoCorr.Checked Then
            Return "Periodo: giorno corrente"
        ElseIf opzEDMeseCorrente.Checked Then
            Return "Periodo: mese corrente"
        ElseIf opzEDFinoAdOggi.Checked Then
            Return "Periodo: fino ad oggi"
        Else
            Return "Periodo: non specificato"
        End If
    End Function

    ''' <summary>
    ''' Builds a half-open range: &gt;= start at midnight and &lt; the day after the end at
    ''' midnight, so every time on the end day is included; e.g. start 3rd, end 5th gives &gt;= 3rd
    ''' 00:00 and &lt; 6th 00:00. The arguments are ByVal, so swapping here leaves the caller's
    ''' dates unchanged.
    ''' </summary>
    Private Function CreaCondizioneSqlDataDaA(ByVal nomeCampo As String, ByVal dataInizio As Date, ByVal dataFine As Date) As String
        NormalizzaIntervalloDate(dataInizio, dataFine)

        Dim giornoInizio As Date = dataInizio.Date
        Dim giornoFine As Date = dataFine.Date.AddDays(1)

        Return " AND (" & nomeCampo & " >= " & SqlLiteralDataOra(giornoInizio) & " AND " & nomeCampo & " < " & SqlLiteralDataOra(giornoFine) & ")"
    End Function

    ''' <summary>
    ''' One day is added so that every time on the inclusive end day passes the &lt; test.
    ''' </summary>
    Private Function CreaCondizioneSqlDataFinoA(ByVal nomeCampo As String, ByVal dataFineInclusiva As Date) As String
        Dim giornoFineSuccessivo As Date = dataFineInclusiva.Date.AddDays(1)
        Return " AND (" & nomeCampo & " < " & SqlLiteralDataOra(giornoFineSuccessivo) & ")"
    End Function

    ''' <summary>
    ''' Uses invariant culture and the ISO 8601 form with a T separator, which SQL Server reads the
    ''' same under any language or DATEFORMAT setting.
    ''' </summary>
    Private Function SqlLiteralDataOra(ByVal data As Date) As String
        Return "'" & data.ToString("yyyy-MM-ddTHH:mm:ss", CultureInfo.InvariantCulture) & "'"
    End Function

    ''' <summary>
    ''' Both values must convert; the pair is then normalized, so a reversed range becomes valid. On
    ''' failure, the ByRef outputs may already hold a partly converted value.
    ''' </summary>
    Private Function TryOttieniIntervalloDate(ByVal valoreInizio As Object, ByVal valoreFine As Object, ByRef dataInizio As Date, ByRef dataFine As Date) As Boolean
        Try
            Dim dataInizioValida As Boolean = TryConvertiDataFiltro(valoreInizio, dataInizio)
            Dim dataFineValida As Boolean = TryConvertiDataFiltro(valoreFine, dataFine)
            If Not dataInizioValida OrElse Not dataFineValida Then Return False

            NormalizzaIntervalloDate(dataInizio, dataFine)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Accepts a Date, or text parsed with the current culture, so under an Italian culture
    ''' "05/03/..." is day 5 of month 3. The time is dropped, and Date.MinValue is rejected as an
    ''' unset value.
    ''' </summary>
    Private Function TryConvertiDataFiltro(ByVal valore As Object, ByRef dataConvertita As Date) As Boolean
        If valore Is Nothing OrElse valore Is DBNull.Value Then Return False

        If TypeOf valore Is Date Then
            dataConvertita = CDate(valore).Date
            Return dataConvertita <> Date.MinValue
        End If

        Dim valoreTesto As String = Convert.ToString(valore).Trim
        If VerificaLunghezzaNulla.Len2(valoreTesto) = 0 Then Return False

        If Date.TryParse(valoreTesto, CultureInfo.CurrentCulture, DateTimeStyles.None, dataConvertita) Then
            dataConvertita = dataConvertita.Date
            Return dataConvertita <> Date.MinValue
        End If

        Return False
    End Function

    ''' <summary>
    ''' Strips the time from both dates and swaps them when the end falls before the start, so
    ''' callers can always treat the first value as the lower bound.
    ''' </summary>
    Private Sub NormalizzaIntervalloDate(ByRef dataInizio As Date, ByRef dataFine As Date)
        dataInizio = dataInizio.Date
        dataFine = dataFine.Date

        If dataFine < dataInizio Then
            Dim dataAppoggio As Date = dataInizio
            dataInizio = dataFine
            dataFine = dataAppoggio
        End If
    End Sub

    Private Sub txtDescrizione_LostFOcus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        Try
            ' The flag stops a nested LostFocus, raised while the text is being replaced, from
            ' normalizing again; the Finally always clears it, even after an error.
            If _normalizzazioneDescrizioneArticoloInCorso Then
                Exit Sub
            End If

            _normalizzazioneDescrizioneArticoloInCorso = True
            Dim descrizioneNormalizzata As String = Mod_SqlDataHelper.NormalizzaDescrizioneArticolo(txtDescrizione.Text)

            If txtDescrizione.Text <> descrizioneNormalizzata Then
                ' Text is replaced only when normalization changed it, and the caret is then moved
                ' to the end; the background turns Honeydew in both cases.
                txtDescrizione.Text = descrizioneNormalizzata
                txtDescrizione.SelectionStart = txtDescrizione.TextLength
            End If

            txtDescrizione.BackColor = Color.Honeydew
        Catch ex As Exception
            MessageBox.Show("Errore durante la normalizzazione della descrizione articolo." & vbCrLf & ex.Message, "Errore articoli", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            _normalizzazioneDescrizioneArticoloInCorso = False
        End Try
    End Sub

    ''' <summary>
    ''' When AttivaFiltroInCmb is 0 the label is left as it is; any error resets it to "IDMarca:0".
    ''' </summary>
    Private Sub cmbMarca_TextChanged(sender As Object, e As EventArgs) Handles cmbMarca.TextChanged
        Try
            If AttivaFiltroInCmb = 0 Then
                Exit Sub
            End If

            Dim intIDMarca As Integer = ValoreSelezionatoComboInteger(cmbMarca)
            lblIDMarca.Text = $"IDMarca:{intIDMarca}"
        Catch ex As Exception
            lblIDMarca.Text = "IDMarca:0"
        End Try
    End Sub

    ''' <summary>
    ''' Returns the default for a missing combo, no selection, a null or DBNull value, or a
    ''' DataRowView, which SelectedValue yields when the bound list has no usable ValueMember; only
    ''' a real value goes through DbInteger, and any exception also gives the default.
    ''' </summary>
    Private Function ValoreSelezionatoComboInteger(ByVal combo As ComboBox, Optional ByVal valorePredefinito As Integer = 0) As Integer
        Try
            If combo Is Nothing Then
                Return valorePredefinito
            End If

            If combo.SelectedIndex < 0 Then
                Return valorePredefinito
            End If

            If combo.SelectedValue Is Nothing OrElse combo.SelectedValue Is DBNull.Value Then
                Return valorePredefinito
            End If

            If TypeOf combo.SelectedValue Is DataRowView Then
                Return valorePredefinito
            End If

            Return Mod_SqlDataHelper.DbInteger(combo.SelectedValue)
        Catch ex As Exception
            Return valorePredefinito
        End Try
    End Function

    Private Sub InizializzaControlliConversioneScaricoMagazzino()
        Try
            ' Without Panel15 nothing is rearranged; the controls are then placed at fixed
            ' coordinates and the panel is grown to at least 232 pixels high so the conversion
            ' panel at y 119, 94 pixels tall, fits inside it.
            If Panel15 Is Nothing Then Exit Sub

            If BtnFormati IsNot Nothing Then
                BtnFormati.Anchor = AnchorStyles.Top Or AnchorStyles.Left
                BtnFormati.Location = New Point(153, 46)
                BtnFormati.Visible = True
                BtnFormati.BringToFront()
            End If

            If pan_gestminFatt IsNot Nothing Then
                pan_gestminFatt.Location = New Point(66, 72)
            End If

            If pan_qtaXColli IsNot Nothing Then
                pan_qtaXColli.Location = New Point(233, 72)
            End If

            If Panel15.Height < 232 Then
                Panel15.Height = 232
            End If

            If panConversioneScaricoMagazzino IsNot Nothing Then
                panConversioneScaricoMagazzino.Location = New Point(5, 119)
                panConversioneScaricoMagazzino.Size = New Size(449, 94)
            End If

            If chkScaricoMagazzinoConConversioneUM IsNot Nothing Then
                chkScaricoMagazzinoConConversioneUM.BringToFront()
            End If

            If ToolTip1 IsNot Nothing Then
                ' The tooltips describe the factor as grams divided by 1000: 200 g gives 0,200 kg
                ' unloaded per piece, so selling 10 pieces unloads 2 kg.
                ToolTip1.SetToolTip(chkScaricoMagazzinoConConversioneUM, "Abilita solo per articoli venduti in una unità ma scaricati a magazzino in un'altra." & vbCrLf & "Esempio: vendita 10 PZ, scarico 2 KG.")
                ToolTip1.SetToolTip(txtPesoUnitarioGrammi, "Inserisci il peso di 1 pezzo/vaschetta espresso in grammi." & vbCrLf & "Esempio: 200 grammi = 0,200 Kg scaricati per ogni pezzo.")
                ToolTip1.SetToolTip(txtFattoreConversioneScarico, "Valore calcolato automaticamente e salvato in ARTICOLI.FattoreConversioneScarico." & vbCrLf & "Formula: grammi / 1000.")
            End If

            ' Each handler is removed before it is added, so calling this setup more than once
            ' never attaches the same handler twice.
            RemoveHandler chkScaricoMagazzinoConConversioneUM.CheckedChanged, AddressOf chkScaricoMagazzinoConConversioneUM_CheckedChanged
            RemoveHandler txtPesoUnitarioGrammi.TextChanged, AddressOf txtPesoUnitarioGrammi_TextChanged
            RemoveHandler txtPesoUnitarioGrammi.KeyPress, AddressOf txtPesoUnitarioGrammi_KeyPress
            RemoveHandler txtPesoUnitarioGrammi.GotFocus, AddressOf txtPesoUnitarioGrammi_GotFocus
            RemoveHandler txtPesoUnitarioGrammi.LostFocus, AddressOf txtPesoUnitarioGrammi_LostFocus
            RemoveHandler cmbUmDimensione.TextChanged, AddressOf cmbUMConversione_TextChanged
            RemoveHandler cmbUmPeso.TextChanged, AddressOf cmbUMConversione_TextChanged

            AddHandler chkScaricoMagazzinoConConversioneUM.CheckedChanged, AddressOf chkScaricoMagazzinoConConversioneUM_CheckedChanged
            AddHandler txtPesoUnitarioGrammi.TextChanged, AddressOf txtPesoUnitarioGrammi_TextChanged
            AddHandler txtPesoUnitarioGrammi.KeyPress, AddressOf txtPesoUnitarioGrammi_KeyPress
            AddHandler txtPesoUnitarioGrammi.GotFocus, AddressOf txtPesoUnitarioGrammi_GotFocus
            AddHandler txtPesoUnitarioGrammi.LostFocus, AddressOf txtPesoUnitarioGrammi_LostFocus
            AddHandler cmbUmDimensione.TextChanged, AddressOf cmbUMConversione_TextChanged
            AddHandler cmbUmPeso.TextChanged, AddressOf cmbUMConversione_TextChanged

            ' Run once at the end so the conversion controls reflect the current checkbox state
            ' before any event fires.
            AggiornaStatoConversioneScaricoMagazzino()
        Catch ex As Exception
            MessageBox.Show("Errore durante l'inizializzazione dei controlli conversione scarico magazzino." & vbCrLf & ex.Message, "Anagrafica articoli", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub chkScaricoMagazzinoConConversioneUM_CheckedChanged(sender As Object, e As EventArgs)
        ' Changing the checkbox refreshes the whole conversion state, while weight and unit
        ' changes only refresh the factor or the preview.
        AggiornaStatoConversioneScaricoMagazzino()
    End Sub

    Private Sub txtPesoUnitarioGrammi_TextChanged(sender As Object, e As EventArgs)
        AggiornaFattoreConversioneScaricoMagazzino()
    End Sub

    Private Sub cmbUMConversione_TextChanged(sender As Object, e As EventArgs)
        AggiornaAnteprimaConversioneScaricoMagazzino()
    End Sub

    Private Sub txtPesoUnitarioGrammi_GotFocus(sender As Object, e As EventArgs)
        ' The weight field turns yellow while it has focus.
        YellowColor(txtPesoUnitarioGrammi)
    End Sub

End Class
