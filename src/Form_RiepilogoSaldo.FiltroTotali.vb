Imports GalsaNor.VerificaLunghezzaNulla
Imports GalsaNor.Mod_FunzioniSQL
Imports GalsaNor.Mod_SqlDataHelper
Imports System.Text

Partial Public Class Form_RiepilogoSaldo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes only the grid's current row from TabDocumenti, after that document's payment data
    ''' may have changed. It re-reads the document by IDDocumento and rewrites the residual side,
    ''' the paid flag, the paid amount and the payment date. The totals labels are not recomputed,
    ''' because CalcTotalidoc is not called here.
    ''' </summary>
    Public Sub AggiornaDatiInRIga()
        Try
            ' These guards make the method a no-op on an empty grid, or when no cell is current,
            ' so it can be called at any time.
            If dgSaldoFatture.Rows.Count = 0 Then Exit Sub
            If dgSaldoFatture.CurrentCell Is Nothing Then Exit Sub
            If dgSaldoFatture.CurrentCell.RowIndex < 0 Then Exit Sub

            Dim riga As Integer = dgSaldoFatture.CurrentCell.RowIndex
            Dim dgRow = dgSaldoFatture.Rows(riga)
            ' The document id and type come from the grid row rather than from the data source, so
            ' only the cells named col_IDDocumento and col_TipoDocumento matter here.
            Dim IDDoc As Integer = DbInteger(GetGridCellValue(dgRow, "col_IDDocumento"))
            Dim TipoDoc As Integer = DbInteger(GetGridCellValue(dgRow, "col_TipoDocumento"))
            ' A row whose id resolves to 0 is left untouched, and no query is run for it.
            If IDDoc = 0 Then Exit Sub

            Dim TotaleSaldato As Decimal = 0
            Dim TotaleSaldoResiduo As Decimal = 0
            Dim Pagato As Boolean = False
            Dim DataSaldoDoc As Date? = Nothing

            ' IDDoc is an Integer, so only a numeric literal is concatenated into the query.
            Dim DS As DataSet = cl._DataSet("SELECT IDDocumento, TipoDocumento, TotaleSaldato, TotaleSaldoResiduo, Pagato, DataFattFornitore, DataSaldoDoc FROM TabDocumenti WHERE IDDocumento = " & IDDoc, "TabDocumenti")
            If DS Is Nothing OrElse DS.Tables.Count = 0 OrElse DS.Tables(0).Rows.Count = 0 Then Exit Sub
            Dim RR As DataRow = DS.Tables(0).Rows(0)

            TotaleSaldato = DbDecimal(RR("TotaleSaldato"))
            TotaleSaldoResiduo = DbDecimal(RR("TotaleSaldoResiduo"))
            Pagato = DbBoolean(RR("Pagato"))
            DataSaldoDoc = ToNullableDate(RR("DataSaldoDoc"))

            ' This uses the same side split as _DSEntrateUscite, so a refreshed row matches a
            ' freshly loaded one. For example, a type 3 document with a residual of 150 ends up
            ' with TotAvere 0 and TotDare 150. Types not listed here leave both residual cells as
            ' they were.
            Select Case TipoDoc
                Case 2, 8, 9, 13
                    dgSaldoFatture("TotAvere", riga).Value = TotaleSaldoResiduo
                    dgSaldoFatture("TotDare", riga).Value = 0D
                Case 3, 10
                    dgSaldoFatture("TotAvere", riga).Value = 0D
                    dgSaldoFatture("TotDare", riga).Value = TotaleSaldoResiduo
                Case 12
                    dgSaldoFatture("TotAvere", riga).Value = 0D
                    dgSaldoFatture("TotDare", riga).Value = TotaleSaldoResiduo
            End Select

            ' Paid flag and paid amount are written straight into the cells, whatever the binding.
            dgSaldoFatture("col_Pagato", riga).Value = Pagato
            dgSaldoFatture("col_TotaleSaldato", riga).Value = TotaleSaldato

            ' The time part is dropped, as _DSEntrateUscite does. A missing payment date becomes
            ' DBNull, so the cell shows empty rather than a default date.
            Dim dataSaldoObj As Object = If(DataSaldoDoc.HasValue, DirectCast(DataSaldoDoc.Value.Date, Object), DBNull.Value)
            ' When the grid is bound, the value is written into the underlying DataRow so that it
            ' survives re-sorting and repainting. The column check skips tables without
            ' DataSaldoDoc, such as the grouped table.
            If TypeOf dgRow.DataBoundItem Is DataRowView Then
                Dim drv = DirectCast(dgRow.DataBoundItem, DataRowView)
                If drv.Row IsNot Nothing AndAlso drv.Row.Table IsNot Nothing AndAlso drv.Row.Table.Columns.Contains("DataSaldoDoc") Then
                    drv.Row("DataSaldoDoc") = dataSaldoObj
                End If
            Else
                dgSaldoFatture("DataSaldoDoc", riga).Value = dataSaldoObj
            End If
        Catch ex As Exception
            ' Any failure, including the query, is only reported, and cells already written before
            ' the error keep their new values.
            MessageBox.Show("Errore durante l'aggiornamento della riga del riepilogo saldo." & vbCrLf & ex.Message, "Aggiorna riepilogo saldo", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a WHERE clause from the filter controls, runs either the per-document query or the
    ''' grouped per-contact query, and binds the result to dgSaldoFatture under the table name
    ''' TabDocumenti. Totals labels are refreshed only in per-document mode. Any exception is shown
    ''' together with the SQL text built so far.
    ''' </summary>
    Public Sub filtra()
        Dim ds As New DataSet
        Dim sql As String = ""

        Try
            Dim DataMin As Date
            Dim DataMax As Date

            ' Only the date parts are compared. An inverted range stops before any query runs, and
            ' the grid keeps its previous content.
            DataMin = DataInizio.Date
            DataMax = DataFine.Date
            If DataMin > DataMax Then
                MessageBox.Show("La data Inizio non può essere maggiore della data Fine ricerca!", "Errore criterio ricerca", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim SQLWhereGen = New Text.StringBuilder

            Dim IDAnagr As Integer = 0
            ' Convert.ToInt32 throws on non-numeric text; the Catch below reports it.
            If Len2(txtIDAnagr.Text) Then
                IDAnagr = Convert.ToInt32(txtIDAnagr.Text)
            End If
            ' The Integer is used as a Boolean here, so any nonzero id adds the contact filter and
            ' 0 means all contacts.
            If IDAnagr Then
                SQLWhereGen.Append(" AND IDAnagrafica = " & IDAnagr)
            End If

            ' When neither option is checked, no paid condition is added, so paid and unpaid
            ' documents both appear.
            If opzSaldate.Checked = True Then
                SQLWhereGen.Append(" AND Pagato = 1 ")
            ElseIf opzDaSaldare.Checked = True Then
                SQLWhereGen.Append(" AND Pagato = 0 ")
            End If

            If Len2(cmbModPagamento.Text) Then
                ' The filter takes the selected item's id, not the typed text. Convert.ToInt32
                ' turns a missing SelectedValue into 0, so text that matches no item filters on
                ' IDModPagamento = 0.
                Dim IDModPagamento As Integer = Convert.ToInt32(cmbModPagamento.SelectedValue)
                SQLWhereGen.Append(" AND IDModPagamento = " & IDModPagamento)
            End If

            If Len2(cmbCategNominativo.Text) Then
                Dim IDCategNom As Integer = Convert.ToInt32(cmbCategNominativo.SelectedValue)
                SQLWhereGen.Append(" AND IDcategoriaCliente = " & IDCategNom)
            End If

            If Len2(txtNumDocumento.Text) Then
                ' This is a prefix match on the trimmed text: for example '12' matches '12' and
                ' '120/A'.
                SQLWhereGen.Append(" AND Numerazione LIKE '" & Apici(Trim(txtNumDocumento.Text)) & "%'")
            End If

            If Len2(txtNumFattFornitore.Text) Then
                SQLWhereGen.Append(" AND NumFattFornitore LIKE '" & Apici(Trim(txtNumFattFornitore.Text)) & "%'")
            End If


            ' The payment-date range goes into the general conditions, so it applies in grouped
            ' mode too, independently of opzDate.
            If opzDateSaldo.Checked = True Then
                SQLWhereGen.Append(FiltroDataDaA("DataSaldoDoc", DataMin, DataMax))
            End If

            Dim strOrderBy As String = ""
            ' The sort order is used only by the per-document query; the grouped query has its own
            ' ORDER BY. An index of -1 or beyond 2 falls back to DataDocumento.
            Select Case cmbOrdinaPer.SelectedIndex
                Case 0 : strOrderBy = " ORDER BY DataDocumento"
                Case 1 : strOrderBy = " ORDER BY RagSociale_Nominativo"
                Case 2 : strOrderBy = " ORDER BY DataSaldoDoc"
                Case Else : strOrderBy = " ORDER BY DataDocumento"
            End Select


            ' Data documento
            Dim SQLWhereData1 As String = ""
            ' The document-date filter is split in two. Types 2, 8, 9 and 12 are dated by
            ' DataDocumento, while types 3, 10 and 13 are dated by DataFattFornitore, the same
            ' column _DSEntrateUscite shows for them.
            Dim SQLWhereData2 As String = ""
            If opzDate.Checked = True Then
                SQLWhereData1 = FiltroDataDaA("DataDocumento", DataMin, DataMax)
                SQLWhereData2 = FiltroDataDaA("DataFattFornitore", DataMin, DataMax)
            End If

            Dim strWhereDocumenti As String = ""

            If opzTuttiDoc.Checked = True Then

                If opzDate.Checked = True Then
                    ' The outer parentheses keep the OR inside, so the AND conditions appended
                    ' from SQLWhereGen apply to both type groups.
                    strWhereDocumenti = " (  (TipoDocumento IN (2,8,9,12) " & SQLWhereData1 & ")  OR  (TipoDocumento IN (3,10,13) " & SQLWhereData2 & ")  ) "
                Else
                    strWhereDocumenti = " TipoDocumento IN (2,8,9,12,3,10,13) "
                End If

            ElseIf opzPagInEntrata.Checked = True Then

                If opzDate.Checked = True Then
                    ' The entrata set holds only 2, 8 and 9; type 13 is included only by the tutti
                    ' and uscita options.
                    strWhereDocumenti = " TipoDocumento IN (2,8,9) " & SQLWhereData1
                Else
                    strWhereDocumenti = " TipoDocumento IN (2,8,9) "
                End If

            ElseIf opzPagInUscita.Checked = True Then

                If opzDate.Checked = True Then
                    strWhereDocumenti = " (  (TipoDocumento IN (12) " & SQLWhereData1 & ")  OR  (TipoDocumento IN (3,10,13) " & SQLWhereData2 & ")  ) "
                Else
                    strWhereDocumenti = " TipoDocumento IN (12,3,10,13) "
                End If
            Else
                ' With no type option checked, nothing is queried and the grid is not rebound.
                MessageBox.Show("Selezionare un tipo di filtro documenti.")
                Exit Sub
            End If


            ' Per-document mode: one grid row per document, with the sort chosen in cmbOrdinaPer.
            If opzNessunRaggr.Checked = True Then

                sql = "SELECT IDDocumento, IDAnagrafica, CodDocumento, RagSociale_Nominativo, DescrizioneDoc, Numerazione, DataDocumento, TipoDocumento, TotaleIvato, TotaleSaldato, NumFattFornitore, DataFattFornitore, TotaleSaldoResiduo, Pagato, NettoAPagare, TipoContatto, DataSaldoDoc, IDcategoriaCliente, IDModPagamento FROM TabDocumenti WHERE " & strWhereDocumenti & SQLWhereGen.ToString & strOrderBy

                ' carica documenti richiesti
                ds = _DSEntrateUscite(sql)

                ' Totals come from the rows just loaded. Grouped mode skips this call, so the
                ' labels keep the values of the last per-document search.
                CalcTotalidoc(ds, " AND " & strWhereDocumenti & SQLWhereGen.ToString)
            End If

            If opzRaggrPerNome.Checked = True Then
                ' SQL groups by contact and type, so one contact can give several rows. ORDER BY
                ' IDAnagrafica keeps them consecutive, which _DSEntrateUscite_raggr needs to merge
                ' them. IDAnagrafica > 0 leaves out documents without a contact.
                sql = "SELECT IDAnagrafica, RagSociale_Nominativo, TipoDocumento, SUM(TotaleIvato) AS TotaleIvato, SUM(TotaleSaldato) AS TotaleSaldato, SUM(TotaleSaldoResiduo) AS TotaleSaldoResiduo, SUM(NettoAPagare) AS NettoAPagare " &
                      "FROM TabDocumenti " &
                      "WHERE " & strWhereDocumenti & SQLWhereGen.ToString & " AND IDAnagrafica > 0 " &
                      "GROUP BY IDAnagrafica, RagSociale_Nominativo, TipoDocumento ORDER BY IDAnagrafica"

                ' carica documenti richiesti
                ds = _DSEntrateUscite_raggr(sql)

            End If

            ' With column generation off, only the columns defined on the grid appear. DataMember
            ' must match the TabDocumenti name both builder functions give their table.
            dgSaldoFatture.AutoGenerateColumns = False
            dgSaldoFatture.DataSource = ds
            dgSaldoFatture.DataMember = "TabDocumenti"

            ' This is reached only after a successful bind, so the field always refers to the rows
            ' the grid is showing.
            DSFiltraRiepilogoSaldoPagamenti = ds

        Catch ex As Exception
            MessageBox.Show(ex.Message & vbCrLf & vbCrLf & "SQL:" & vbCrLf & sql, "Errore filtro", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Merges the grouped query's rows, one per contact and type, into one row per contact with
    ''' avere minus dare nets. It relies on each contact's rows being consecutive: numDoc counts
    ''' that contact's rows, and a row is emitted when CountRaggr reaches it. Pagato is never set,
    ''' so it stays DBNull.
    ''' </summary>
    Function _DSEntrateUscite_raggr(ByVal sql As String) As DataSet

        Dim ds As New DataSet
        Dim tb As New DataTable("TabDocumenti")

        tb.Columns.Add(New DataColumn("Pagato", Type.GetType("System.Boolean")))
        tb.Columns.Add(New DataColumn("IDAnagrafica", Type.GetType("System.Int32")))
        tb.Columns.Add(New DataColumn("TipoDocumento", Type.GetType("System.Int32")))
        tb.Columns.Add(New DataColumn("RagSociale_Nominativo", Type.GetType("System.String")))
        tb.Columns.Add(New DataColumn("NettoAPagare", Type.GetType("System.Decimal")))
        tb.Columns.Add(New DataColumn("TotaleSaldato", Type.GetType("System.Decimal")))
        tb.Columns.Add(New DataColumn("TotaleAvere", Type.GetType("System.Decimal")))
        tb.Columns.Add(New DataColumn("TotaleDare", Type.GetType("System.Decimal")))
        tb.Columns.Add(New DataColumn("TotaleSaldoResiduo", Type.GetType("System.Decimal")))

        Dim TipoDoc As Integer
        Dim IDAnagr As Integer
        Dim strRagSociale_Nomin As String
        Dim TotImporto, TotSaldato, TotResiduo As Decimal

        Dim TotImportoAvere, TotSaldatoAvere, ResiduoAvere As Decimal
        Dim TotImportoDare, TotSaldatoDare, ResiduoDare As Decimal

        Dim IdDocDs As DataSet = cl._DataSet(sql, "TabDocumenti")
        Dim numDoc, CountRaggr, i As Integer

        For i = 0 To IdDocDs.Tables(0).Rows.Count - 1
            TipoDoc = IdDocDs.Tables(0).Rows(i)("TipoDocumento")
            IDAnagr = IdDocDs.Tables(0).Rows(i)("IDAnagrafica")
            strRagSociale_Nomin = IdDocDs.Tables(0).Rows(i)("RagSociale_Nominativo").ToString

            ' Select scans the whole result for each row, giving how many grouped rows belong to
            ' this contact.
            numDoc = IdDocDs.Tables("TabDocumenti").Select("IDAnagrafica = " & IDAnagr).Count

            TotSaldato = IdDocDs.Tables(0).Rows(i)("TotaleSaldato")
            TotResiduo = IdDocDs.Tables(0).Rows(i)("TotaleSaldoResiduo")

            ' Types outside both lists add nothing to the sums, but they still count toward
            ' numDoc, so the contact's row is still emitted.
            Select Case TipoDoc
                Case 2, 8, 9, 13
                    TotImportoAvere += IdDocDs.Tables(0).Rows(i)("NettoAPagare")
                    TotSaldatoAvere += IdDocDs.Tables(0).Rows(i)("TotaleSaldato")
                    ResiduoAvere += IdDocDs.Tables(0).Rows(i)("TotaleSaldoResiduo")

                Case 12, 3, 10
                    TotImportoDare += IdDocDs.Tables(0).Rows(i)("NettoAPagare")
                    TotSaldatoDare += IdDocDs.Tables(0).Rows(i)("TotaleSaldato")
                    ResiduoDare += IdDocDs.Tables(0).Rows(i)("TotaleSaldoResiduo")

            End Select

            ' These nets are recomputed on every row. Only the values present when the contact's
            ' last row is reached are stored, and they replace the TotSaldato read earlier.
            TotImporto = TotImportoAvere - TotImportoDare
            TotSaldato = TotSaldatoAvere - TotSaldatoDare

            ' Aggiungo in tabella riga raggruppata
            CountRaggr += 1
            ' For example, contact 5 has two rows. A type 2 row has NettoAPagare 1000, saldato 600
            ' and residuo 400. A type 3 row has 300, 300 and 0. numDoc is 2, so the row is emitted
            ' on the second pass with NettoAPagare 700, TotaleSaldato 300, TotaleAvere 400,
            ' TotaleDare 0 and TotaleSaldoResiduo 400.
            If CountRaggr = numDoc Then
                Dim riga As DataRow = tb.NewRow

                riga("IDAnagrafica") = IDAnagr
                riga("RagSociale_Nominativo") = strRagSociale_Nomin
                ' TipoDocumento holds the type of the contact's last row, not a combined value.
                riga("TipoDocumento") = TipoDoc
                riga("NettoAPagare") = TotImporto
                riga("TotaleSaldato") = TotSaldato
                riga("TotaleAvere") = ResiduoAvere
                riga("TotaleDare") = ResiduoDare
                riga("TotaleSaldoResiduo") = ResiduoAvere - ResiduoDare
                tb.Rows.Add(riga)

                ' Every accumulator is reset so that the next contact starts from zero.
                CountRaggr = 0
                TotImporto = 0
                TotImportoAvere = 0
                TotImportoDare = 0
                TotSaldato = 0
                TotSaldatoAvere = 0
                TotSaldatoDare = 0
                ResiduoAvere = 0
                ResiduoDare = 0
            End If

        Next

        ' The result is re-sorted by name after grouping by id. DataView.ToTable keeps the table
        ' name TabDocumenti, which the grid binding uses.
        tb = OrdinaTabella(tb, "RagSociale_Nominativo")

        ds.Tables.Add(tb)

        Return ds
    End Function

    ''' <summary>
    ''' Returns a sorted copy. Campo is a DataView sort expression, and the table's DefaultView
    ''' keeps that Sort setting afterwards.
    ''' </summary>
    Private Function OrdinaTabella(ByVal tabella As DataTable, ByVal Campo As String) As DataTable

        Dim dw As DataView = tabella.DefaultView

        dw.Sort = Campo

        Return dw.ToTable

    End Function

    ''' <summary>
    ''' Turns each document row into a display row. Nulls are converted through the Db helpers, a
    ''' description is chosen, and the type decides which number, which date and which residual side
    ''' are used. An empty or missing result still returns the empty table with its full schema, so
    ''' the grid binding and CalcTotalidoc keep working.
    ''' </summary>
    Function _DSEntrateUscite(ByVal sql As String) As DataSet
        Dim dsRis As New DataSet
        Dim tb As New DataTable("TabDocumenti")

        tb.Columns.Add(New DataColumn("IDAnagrafica", Type.GetType("System.Int32")))
        tb.Columns.Add(New DataColumn("TipoDocumento", Type.GetType("System.Int32")))
        tb.Columns.Add(New DataColumn("IDDocumento", Type.GetType("System.Int32")))
        tb.Columns.Add(New DataColumn("DataDocumento", Type.GetType("System.DateTime")))
        tb.Columns.Add(New DataColumn("RagSociale_Nominativo", Type.GetType("System.String")))
        tb.Columns.Add(New DataColumn("DescrizioneDoc", Type.GetType("System.String")))
        tb.Columns.Add(New DataColumn("Numerazione", Type.GetType("System.String")))
        tb.Columns.Add(New DataColumn("NettoAPagare", Type.GetType("System.Decimal")))
        tb.Columns.Add(New DataColumn("TotaleSaldato", Type.GetType("System.Decimal")))
        tb.Columns.Add(New DataColumn("TotaleAvere", Type.GetType("System.Decimal")))
        tb.Columns.Add(New DataColumn("TotaleDare", Type.GetType("System.Decimal")))
        tb.Columns.Add(New DataColumn("TotaleSaldoResiduo", Type.GetType("System.Decimal")))
        tb.Columns.Add(New DataColumn("Pagato", Type.GetType("System.Boolean")))
        tb.Columns.Add(New DataColumn("DataSaldoDoc", Type.GetType("System.DateTime")))

        Dim ds As DataSet = cl._DataSet(sql, "TabDocumenti")
        If ds Is Nothing OrElse ds.Tables.Count = 0 Then
            dsRis.Tables.Add(tb)
            Return dsRis
        End If

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

            Dim rigaDoc As DataRow = ds.Tables(0).Rows(i)
            ' The code is trimmed so that padded values still match the comparisons below.
            Dim CodDoc As String = SafeText(rigaDoc("CodDocumento")).Trim
            Dim IDAnagr As Integer = DbInteger(rigaDoc("IDAnagrafica"))
            Dim TipoDoc As Integer = DbInteger(rigaDoc("TipoDocumento"))
            Dim IDDocumento As Integer = DbInteger(rigaDoc("IDDocumento"))
            Dim DataDocumento As Date? = ToNullableDate(rigaDoc("DataDocumento"))
            Dim DataFattFornitore As Date? = ToNullableDate(rigaDoc("DataFattFornitore"))
            Dim DataSaldoDoc As Date? = ToNullableDate(rigaDoc("DataSaldoDoc"))
            Dim RagSocNominat As String = SafeText(rigaDoc("RagSociale_Nominativo")).Trim
            Dim Numerazione As String = SafeText(rigaDoc("Numerazione")).Trim
            Dim NumFattFornitore As String = SafeText(rigaDoc("NumFattFornitore")).Trim
            Dim NettoAPagare As Decimal = DbDecimal(rigaDoc("NettoAPagare"))
            Dim TotaleSaldato As Decimal = DbDecimal(rigaDoc("TotaleSaldato"))
            Dim TotaleSaldoResiduo As Decimal = DbDecimal(rigaDoc("TotaleSaldoResiduo"))
            Dim Pagato As Boolean = DbBoolean(rigaDoc("Pagato"))


            Dim DescrizioneDoc As String = ""
            ' For type 2 the description depends on CodDoc. Unknown codes and unlisted types fall
            ' back to the stored DescrizioneDoc.
            Select Case TipoDoc
                Case 2
                    If CodDoc = "FIMM" Then
                        DescrizioneDoc = "Fattura Immediata"
                    ElseIf CodDoc = "FACC" Then
                        DescrizioneDoc = "Fattura Accompagnatoria"
                    ElseIf CodDoc = "FNDA" Then
                        DescrizioneDoc = "Nota di Addebito"
                    Else
                        DescrizioneDoc = SafeText(rigaDoc("DescrizioneDoc")).Trim
                    End If
                Case 8
                    DescrizioneDoc = "Vendita a Banco"
                Case 9
                    DescrizioneDoc = "Ricevuta Fiscale"
                Case 10
                    DescrizioneDoc = "Reg. Fattura con carico magazzino"
                Case 3
                    DescrizioneDoc = "Reg. Fatt. da Fornitore"
                Case 12
                    DescrizioneDoc = "Nota di Credito"
                Case 13
                    DescrizioneDoc = "Reg. Nota di Accredito da Fornitore"
                Case Else
                    DescrizioneDoc = SafeText(rigaDoc("DescrizioneDoc")).Trim
            End Select


            Dim riga As DataRow = tb.NewRow

            riga("IDAnagrafica") = IDAnagr
            riga("TipoDocumento") = TipoDoc
            riga("IDDocumento") = IDDocumento
            riga("RagSociale_Nominativo") = RagSocNominat
            riga("DescrizioneDoc") = DescrizioneDoc
            riga("NettoAPagare") = NettoAPagare
            riga("TotaleSaldato") = TotaleSaldato
            riga("Pagato") = Pagato
            riga("DataSaldoDoc") = If(DataSaldoDoc.HasValue, DirectCast(DataSaldoDoc.Value.Date, Object), DBNull.Value)

            ' The single Numerazione and DataDocumento columns hold either the document's own
            ' number and date or the supplier's (NumFattFornitore, DataFattFornitore), so the grid
            ' shows both in one place. The residual goes to TotaleAvere for types 2, 8, 9 and 13,
            ' and to TotaleDare for 3, 10 and 12. Unlisted types leave all four columns DBNull.
            Select Case TipoDoc
                Case 2, 8, 9
                    riga("Numerazione") = Numerazione
                    riga("DataDocumento") = If(DataDocumento.HasValue, DirectCast(DataDocumento.Value.Date, Object), DBNull.Value)
                    riga("TotaleAvere") = TotaleSaldoResiduo
                    riga("TotaleDare") = 0D

                Case 3, 10
                    riga("Numerazione") = NumFattFornitore
                    riga("DataDocumento") = If(DataFattFornitore.HasValue, DirectCast(DataFattFornitore.Value.Date, Object), DBNull.Value)
                    riga("TotaleAvere") = 0D
                    riga("TotaleDare") = TotaleSaldoResiduo

                Case 12
                    riga("Numerazione") = Numerazione
                    riga("DataDocumento") = If(DataDocumento.HasValue, DirectCast(DataDocumento.Value.Date, Object), DBNull.Value)
                    riga("TotaleAvere") = 0D
                    riga("TotaleDare") = TotaleSaldoResiduo

                Case 13
                    riga("Numerazione") = NumFattFornitore
                    riga("DataDocumento") = If(DataFattFornitore.HasValue, DirectCast(DataFattFornitore.Value.Date, Object), DBNull.Value)
                    riga("TotaleAvere") = TotaleSaldoResiduo
                    riga("TotaleDare") = 0D
            End Select

            tb.Rows.Add(riga)
        Next

        dsRis.Tables.Add(tb)

        Return dsRis

    End Function

    ''' <summary>
    ''' Sums the per-document table by side (paid amount, residual and document amount) and writes
    ''' six side labels plus two net labels. It needs the TotaleAvere and TotaleDare columns, so it
    ''' fits only the output of _DSEntrateUscite. For example, a type 2 row of 1000/600/400 and a
    ''' type 3 row of 300/100/200 give 700 as the net amount and 200 as the net residual.
    ''' </summary>
    Public Sub CalcTotalidoc(ByVal DSTot As DataSet, substring As String)

        Dim TotSaldatoAvere, TotSaldatoDare As Decimal
        Dim TotImportoDocAvere, TotImportoDocDare As Decimal
        Dim TotResiduoAvere, TotResiduoDare As Decimal
        Dim TipoDocum As Integer

        Dim i As Integer
        For i = 0 To DSTot.Tables(0).Rows.Count - 1

            ' The value is cast directly; _DSEntrateUscite always fills TipoDocumento, so it is
            ' never DBNull.
            TipoDocum = DSTot.Tables(0).Rows(i)("TipoDocumento")
            Select Case TipoDocum
                Case 2, 8, 9, 13
                    TotSaldatoAvere += DSTot.Tables(0).Rows(i)("TotaleSaldato")
                    ' The residual is taken from the side column that _DSEntrateUscite filled, not
                    ' from TotaleSaldoResiduo, so it follows the same type split as the grid.
                    TotResiduoAvere += DSTot.Tables(0).Rows(i)("TotaleAvere")
                    TotImportoDocAvere += DSTot.Tables(0).Rows(i)("NettoAPagare")
                Case 3, 10, 12
                    TotSaldatoDare += DSTot.Tables(0).Rows(i)("TotaleSaldato")
                    TotResiduoDare += DSTot.Tables(0).Rows(i)("TotaleDare")
                    TotImportoDocDare += DSTot.Tables(0).Rows(i)("NettoAPagare")
            End Select
        Next

        ' All labels use the SQL_intNumDecTotDoc number of decimal places.
        lblTotSaldatoAvere.Text = FormatNumber(TotSaldatoAvere, SQL_intNumDecTotDoc)
        lblTotSaldatoDare.Text = FormatNumber(TotSaldatoDare, SQL_intNumDecTotDoc)
        lblTotResiduoAvere.Text = FormatNumber(TotResiduoAvere, SQL_intNumDecTotDoc)
        lblTotResiduoDare.Text = FormatNumber(TotResiduoDare, SQL_intNumDecTotDoc)
        lblTotImportoDocAvere.Text = FormatNumber(TotImportoDocAvere, SQL_intNumDecTotDoc)
        lblTotImportoDocDare.Text = FormatNumber(TotImportoDocDare, SQL_intNumDecTotDoc)

        ' IMPORTO DOC Residuo AVERE-DARE
        lblTotaleImportoDoc.Text = FormatNumber(TotImportoDocAvere - TotImportoDocDare, SQL_intNumDecTotDoc)

        ' Residuo AVERE-DARE
        lblTotaleResiduo.Text = FormatNumber(TotResiduoAvere - TotResiduoDare, SQL_intNumDecTotDoc)

    End Sub

End Class
