Imports System.ComponentModel.Design.Serialization
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing


Partial Public Class FrmSituazioneAssegni
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one shared filter fragment from the form controls, then an ORDER BY clause, a
    ''' document-type condition and a payment-type condition. It then runs either the grouped query
    ''' or the flat query and binds the result to dgPagamenti. Each fragment starts with " AND", so
    ''' it can follow the fixed first condition of every query. The same fragments are passed to
    ''' CalcTotaliPerFiltro, so the totals are filtered exactly like the grid.
    ''' </summary>
    Public Sub _Filtra()

        Dim strQuery As String
        Dim lngIDAnagr As Int32
        Dim lngSubject As Int32
        Dim strSQL As New System.Text.StringBuilder
        Dim strOrderBY As String

        Dim intgiorno As Integer = Convert.ToInt32(DataNow().Day)
        Dim intmese As Integer = DataNow().Month
        Dim intanno As Integer = DataNow().Year


        ' The fragment starts empty. With no party, the "Tutti" option and no date option checked,
        ' it stays empty and only the type conditions restrict the rows.
        strSQL = New System.Text.StringBuilder


        'ID ANAGRAFICA
        If Len2(txtIDAnagr.Text) = 0 Then
            ' An empty box means no party filter. Zero is also treated as no filter by the check
            ' below.
            lngIDAnagr = 0
        Else
            ' The text is converted implicitly to Int32. Non-numeric text raises an exception
            ' here, before any query runs.
            lngIDAnagr = txtIDAnagr.Text
        End If

        If lngIDAnagr <> 0 Then strSQL.Append(" AND TabPagamenti.IDAnagrafica = '" & lngIDAnagr & "'")

        ' "Tutti" appends nothing, so cashed and uncashed cheques both pass. If none of the three
        ' options is checked, the effect is the same.
        If opzTutti.Checked = True Then
        ElseIf opzDaIncassare.Checked = True Then
            strSQL.Append(" AND  TabPagamenti.AssegnoIncassato = 0 ")
        ElseIf opzIncassati.Checked = True Then
            strSQL.Append(" AND  TabPagamenti.AssegnoIncassato = 1 ")
        End If

        'se il filtro è abilitato:
        If opzDateScadenza.Checked = True Then
            ' Each date option applies the same DataInizio–DataFine bounds to a different column.
            ' Both ends are inclusive (>= and <=). Every checked option adds its own AND
            ' condition.
            strSQL.Append(" AND TabPagamenti.DataScadenzaRata >= '" & FormattaDataISO(DataInizio) & "' AND TabPagamenti.DataScadenzaRata <= '" & FormattaDataISO(DataFine) & "' ")
        End If

        'se il filtro è abilitato:
        If opzDate.Checked = True Then
            strSQL.Append(" AND TabPagamenti.DataFattura >= '" & FormattaDataISO(DataInizio) & "' AND TabPagamenti.DataFattura <= '" & FormattaDataISO(DataFine) & "' ")
        End If

        'se il filtro è abilitato:
        If opzDateSaldo.Checked = True Then
            strSQL.Append(" AND TabPagamenti.DataPagamento >= '" & FormattaDataISO(DataInizio) & "' AND TabPagamenti.DataPagamento <= '" & FormattaDataISO(DataFine) & "' ")
        End If

        If opzDateVersamentoAssegni.Checked = True Then
            strSQL.Append(" AND TabPagamenti.DataVersamentoAssegno >= '" & FormattaDataISO(DataInizio) & "' AND TabPagamenti.DataVersamentoAssegno <= '" & FormattaDataISO(DataFine) & "' ")
        End If

        'Ordinamento:
        lngSubject = Convert.ToInt32(cmbOrdinaPer.SelectedIndex())

        ' Selected index to ORDER BY. Indexes 0–7 come in pairs: descending, then ascending, on
        ' the same column. Index 8 sorts by name. Index -1 (nothing selected) or anything above 8
        ' leaves strOrderBY as Nothing, which concatenates as an empty string, so the query has no
        ' ORDER BY.
        Select Case lngSubject

            Case 0
                strOrderBY = " ORDER BY TabPagamenti.DataVersamentoAssegno DESC"
            Case 1
                strOrderBY = " ORDER BY TabPagamenti.DataVersamentoAssegno"

            Case 2
                strOrderBY = " ORDER BY TabPagamenti.DataFattura DESC"
            Case 3
                strOrderBY = " ORDER BY TabPagamenti.DataFattura"

            Case 4
                strOrderBY = " ORDER BY TabPagamenti.Pagamento DESC"
            Case 5
                strOrderBY = " ORDER BY TabPagamenti.Pagamento"

            Case 6
                strOrderBY = " ORDER BY TabPagamenti.Scadenza DESC"
            Case 7
                strOrderBY = " ORDER BY TabPagamenti.Scadenza"

            Case 8
                strOrderBY = " ORDER BY TabPagamenti.RagSociale_Nominativo"
            Case Else
                strOrderBY = Nothing
        End Select


        Dim intAzienda As Int32 = intIDAziendaCorrente
        Dim strCondizTipoDocumento As String

        ' Customer side is TipoDocumento 2, 12 and 8; supplier side is 3, 10, 13 and 14. With
        ' neither option checked, all seven types are accepted. When both sides are shown, the
        ' totals use the type lists written inside CalcTotaliPerFiltro, not this string.
        If opzCliente.Checked = True Then   'rate da avere
            strCondizTipoDocumento = " AND (TabPagamenti.TipoDocumento = 2 OR TabPagamenti.TipoDocumento = 12 OR TabPagamenti.TipoDocumento = 8) "
        ElseIf opzFornitore.Checked = True Then
            strCondizTipoDocumento = " AND (TabPagamenti.TipoDocumento = 3 OR TabPagamenti.TipoDocumento = 10 OR TabPagamenti.TipoDocumento = 13 OR TabPagamenti.TipoDocumento = 14) "  'rate da dare
        Else
            strCondizTipoDocumento = " AND (TabPagamenti.TipoDocumento = 2 OR TabPagamenti.TipoDocumento = 12  OR TabPagamenti.TipoDocumento = 8 OR TabPagamenti.TipoDocumento = 3 OR TabPagamenti.TipoDocumento = 10 OR TabPagamenti.TipoDocumento = 13 OR TabPagamenti.TipoDocumento = 14) "
        End If


        Dim strCondizTipoPagamento As String
        ' "Mostra Tutto" is the choice meaning no single payment type. Any other text is trimmed
        ' and its single quotes are doubled so it stays inside the SQL literal; for example a'b
        ' becomes a''b.
        If cmbTipoPagamento.Text <> "Mostra Tutto" Then
            strCondizTipoPagamento = " AND TabPagamenti.TipoPagamento = '" & Replace(Trim(cmbTipoPagamento.Text), "'", "''") & "'"
        Else
            ' This fragment begins with "AND" and no leading space. It relies on the trailing
            ' space of strCondizTipoDocumento, which every query places just before it, so that
            ' order of concatenation must be kept.
            strCondizTipoPagamento = "AND (TabPagamenti.TipoPagamento IN ('Assegno', 'Assegno circolare')) AND (LEN(TabPagamenti.TipoPagamento) <> 0) "
        End If

        ' Grouped mode: one row per party and cheque deposit date. A separate detail query feeds
        ' the totals.
        If chkRaggruppa.Checked = True Then

            dgPagamenti.Columns("colDettPagamenti").DefaultCellStyle.BackColor = Color.White

            ' Document columns are hidden because a grouped row sums several documents and has no
            ' single description, date or document amount.
            dgPagamenti.Columns("ncol_DescrizioneDoc").Visible = False
            dgPagamenti.Columns("ncol_DataFattura").Visible = False
            dgPagamenti.Columns("ncol_ImportoDocumento").Visible = False

            dgPagamenti.Columns("col_nominativo").Visible = True
            dgPagamenti.Columns("colDettPagamenti").Visible = True

            ' Grouping is on IDAnagrafica, RagSociale_Nominativo and DataVersamentoAssegno. For
            ' example, a party with cheques deposited on two different dates yields two rows, each
            ' summing its own ImportoRata, ImportoDocumento and ImportoSaldato. The condition
            ' IDAnagrafica > 0 excludes rows without a party and gives the appended " AND"
            ' fragments something to follow.
            strQuery = " SELECT  TOP (100) PERCENT TabPagamenti.IDAnagrafica, TabPagamenti.RagSociale_Nominativo, SUM(TabPagamenti.ImportoRata) AS ImportoRata, " & _
                " SUM(TabPagamenti.ImportoDocumento) AS ImportoDocumento, SUM(TabPagamenti.ImportoSaldato) AS ImportoSaldato, TabPagamenti.DataVersamentoAssegno " & _
                " FROM TabPagamenti INNER JOIN  TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento " & _
                " Where (TabPagamenti.IDAnagrafica > 0) " & strSQL.ToString.Substring(0) & strCondizTipoDocumento & strCondizTipoPagamento & _
                " GROUP BY  TabPagamenti.IDAnagrafica, TabPagamenti.RagSociale_Nominativo,  " & _
                " TabPagamenti.DataVersamentoAssegno " & If(lngSubject = 0 OrElse lngSubject = 1 OrElse lngSubject = 8, strOrderBY, "")

            ' DSDettagliAssegni is the form-level dataset the grid is bound to. It is replaced on
            ' every call in both modes.
            DSDettagliAssegni = cl._DataSet(strQuery, "TabPagamenti")

            DSDettagliAssegni.Tables("TabPagamenti").Columns("IDAnagrafica").ColumnMapping = System.Data.MappingType.Hidden
            ' The added columns are empty on every grouped row. They give the grouped table the
            ' column names returned by the detail query, so the same grid columns can find their
            ' data in either mode.
            DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("AddChild", Type.GetType("System.String"))
            DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("DettPagamenti", Type.GetType("System.String"))

            ' AssegnoIncassato stays DBNull on grouped rows. Grouped rows therefore cannot supply
            ' the cashed or uncashed split that CalcTotaliPerFiltro needs.
            DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("AssegnoIncassato", Type.GetType("System.Boolean"))
            DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("IDPagamento", Type.GetType("System.String"))
            DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("IDDocumento", Type.GetType("System.String"))
            DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("NumeroDocumento", Type.GetType("System.String"))
            DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("DescrizioneDoc", Type.GetType("System.String"))
            DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("DataFattura", Type.GetType("System.String"))

            DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("IDModPagamento", Type.GetType("System.String"))
            DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("AccreditoIn", Type.GetType("System.String"))
            DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("TipoPagamento", Type.GetType("System.String"))
            DSDettagliAssegni.Tables("TabPagamenti").Columns.Add("TipoDocumento", Type.GetType("System.String"))

            'Imposto Nodi da aprire:
            Array.ForEach(DSDettagliAssegni.Tables("TabPagamenti").AsEnumerable.ToArray(), Sub(row) row("AddChild") = "-1")

            'Icona Espandi/Riduci:
            Array.ForEach(DSDettagliAssegni.Tables("TabPagamenti").AsEnumerable.ToArray(), Sub(row) row("DettPagamenti") = "+")

            ' Together with AddChild "-1" and DettPagamenti "+", IDDocumento "0" marks every row
            ' as a grouped summary row. dgPagamenti_CellPainting compares against this same string
            ' to leave the check-box and flag cells blank.
            Array.ForEach(DSDettagliAssegni.Tables("TabPagamenti").AsEnumerable.ToArray(), Sub(row) row("IDDocumento") = "0")

            ' Header clicks cannot reorder grouped rows, so their order comes only from
            ' strOrderBY. The flat branch turns sorting back on.
            For Each column As DataGridViewColumn In dgPagamenti.Columns
                column.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            ' Turned off before the DataSource is assigned, so the grid adds no columns of its own
            ' for the table's columns, including those added above.
            dgPagamenti.AutoGenerateColumns = False
            dgPagamenti.DataSource = DSDettagliAssegni.Tables("TabPagamenti")
            '--------------------------------------------------------------------------------------------
            strQuery = " SELECT  TabPagamenti.IDPagamento,  TabPagamenti.IDModPagamento,  TabPagamenti.IDAnagrafica, " & _
              "TabPagamenti.RagSociale_Nominativo, TabPagamenti.IDDocumento,  TabPagamenti.TipoDocumento, TabPagamenti.NumeroDocumento, " & _
              "TabPagamenti.DescrizioneDoc, TabPagamenti.ImportoDocumento,  TabPagamenti.DataFattura, TabPagamenti.ImportoRata, " & _
              "TabPagamenti.AccreditoIn, TabPagamenti.DescrizionePagamento,  TabPagamenti.ImportoSaldato, TabPagamenti.DataPagamento, " & _
              "TabPagamenti.Saldato, TabPagamenti.Entrata, TabPagamenti.Uscita,  TabPagamenti.DataScadenzaRata, TabPagamenti.TipoPagamento, " & _
              "TabDocumenti.Pagato, TabPagamenti.Acconto, TabPagamenti.AssegnoIncassato, TabPagamenti.DataVersamentoAssegno  " & _
              " FROM   TabPagamenti INNER JOIN  TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento " & _
              " WHERE (TabPagamenti.IDPagamento > 0) " & strSQL.ToString.Substring(0) & strCondizTipoDocumento & strCondizTipoPagamento & strOrderBY
            ' Same filters and order as the flat query, but the result is kept in
            ' FiltraDettagliPagamenti and is not bound. The totals are then counted over
            ' individual payments, whose AssegnoIncassato is filled, rather than over the group
            ' sums.
            FiltraDettagliPagamenti = cl._DataSet(strQuery, "TabPagamenti")
            CalcTotaliPerFiltro(FiltraDettagliPagamenti, strSQL.ToString.Substring(0), strCondizTipoDocumento, strCondizTipoPagamento)
        Else
            ' Flat mode: one row per payment. The document columns are shown again; the name and
            ' expand/collapse columns are hidden.
            dgPagamenti.Columns("ncol_DescrizioneDoc").Visible = True
            dgPagamenti.Columns("ncol_DataFattura").Visible = True
            dgPagamenti.Columns("ncol_ImportoDocumento").Visible = True

            dgPagamenti.Columns("col_nominativo").Visible = False
            dgPagamenti.Columns("colDettPagamenti").Visible = False

            '--------------------------------------------------------
            strQuery = " SELECT  TabPagamenti.IDPagamento,  TabPagamenti.IDModPagamento,  TabPagamenti.IDAnagrafica, " & _
              "TabPagamenti.RagSociale_Nominativo, TabPagamenti.IDDocumento,  TabPagamenti.TipoDocumento, TabPagamenti.NumeroDocumento, " & _
              "TabPagamenti.DescrizioneDoc, TabPagamenti.ImportoDocumento,  TabPagamenti.DataFattura, TabPagamenti.ImportoRata, " & _
              "TabPagamenti.AccreditoIn, TabPagamenti.DescrizionePagamento,  TabPagamenti.ImportoSaldato, TabPagamenti.DataPagamento, " & _
              "TabPagamenti.Saldato, TabPagamenti.Entrata, TabPagamenti.Uscita,  TabPagamenti.DataScadenzaRata, TabPagamenti.TipoPagamento, TabDocumenti.Pagato, TabPagamenti.Acconto, TabPagamenti.AssegnoIncassato, TabPagamenti.DataVersamentoAssegno  " & _
              " FROM   TabPagamenti INNER JOIN  TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento " & _
              " WHERE (TabPagamenti.IDPagamento > 0) " & strSQL.ToString.Substring(0) & strCondizTipoDocumento & strCondizTipoPagamento & strOrderBY
            ' Same text as the detail query in the grouped branch. Its result is bound directly to
            ' the grid.
            DSDettagliAssegni = cl._DataSet(strQuery, "TabPagamenti")

            ' Automatic sorting only reorders the grid's view and does not change the rows passed
            ' to the totals.
            For Each column As DataGridViewColumn In dgPagamenti.Columns
                column.SortMode = DataGridViewColumnSortMode.Automatic
            Next
            dgPagamenti.AutoGenerateColumns = False
            dgPagamenti.DataSource = DSDettagliAssegni.Tables("TabPagamenti")
            ' Here the bound dataset and the totals dataset are the same object, so the totals
            ' cover exactly the rows the grid shows.
            FiltraDettagliPagamenti = DSDettagliAssegni
            CalcTotaliPerFiltro(FiltraDettagliPagamenti, strSQL.ToString.Substring(0), strCondizTipoDocumento, strCondizTipoPagamento)

        End If


    End Sub

    ''' <summary>
    ''' For five flag and check-box columns, rows whose ncol_IDDocumento value is "0" get only their
    ''' background painted. Setting Handled stops the default drawing, so no check box or value
    ''' appears on grouped summary rows.
    ''' </summary>
    Private Sub dgPagamenti_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgPagamenti.CellPainting

        ' Header cells come with index -1. They are skipped, and Rows(-1) would not be a valid
        ' lookup.
        If ((e.RowIndex >= 0) AndAlso (e.ColumnIndex >= 0)) Then
            ' The match is on the exact column Name, including case. Blanking another column needs
            ' one more block of the same form.
            If dgPagamenti.Columns(e.ColumnIndex).Name = "ColAssegnoIncassato" Then
                If dgPagamenti.Rows(e.RowIndex).Cells("ncol_IDDocumento").Value = "0" Then
                    ' Passing True paints the selection background too, so a selected summary row
                    ' stays highlighted while the cell looks empty.
                    e.PaintBackground(e.ClipBounds, True)
                    e.Handled = True
                End If
            End If
            If dgPagamenti.Columns(e.ColumnIndex).Name = "ncol_Acconto" Then
                If dgPagamenti.Rows(e.RowIndex).Cells("ncol_IDDocumento").Value = "0" Then
                    e.PaintBackground(e.ClipBounds, True)
                    e.Handled = True
                End If
            End If
            If dgPagamenti.Columns(e.ColumnIndex).Name = "ncol_Saldato" Then
                If dgPagamenti.Rows(e.RowIndex).Cells("ncol_IDDocumento").Value = "0" Then
                    e.PaintBackground(e.ClipBounds, True)
                    e.Handled = True
                End If
            End If

            If dgPagamenti.Columns(e.ColumnIndex).Name = "ncol_Entrata" Then
                If dgPagamenti.Rows(e.RowIndex).Cells("ncol_IDDocumento").Value = "0" Then
                    e.PaintBackground(e.ClipBounds, True)
                    e.Handled = True
                End If
            End If

            If dgPagamenti.Columns(e.ColumnIndex).Name = "ncol_Uscita" Then
                If dgPagamenti.Rows(e.RowIndex).Cells("ncol_IDDocumento").Value = "0" Then
                    e.PaintBackground(e.ClipBounds, True)
                    e.Handled = True
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Fills the Avere (to receive) and Dare (to pay) labels for total, cashed and uncashed
    ''' cheques, then two net values. For customer or supplier it sums the DSTot rows in memory and
    ''' writes zeros on the other side. When both sides are shown, it runs six SUM queries built
    ''' from substring and strCondPagAssegni with its own type lists.
    ''' </summary>
    Public Sub CalcTotaliPerFiltro(ByVal DSTot As DataSet, ByVal substring As String, ByVal strCondizTipoDocumento As String, ByVal strCondPagAssegni As String)
        Dim ImportoAssegni As Decimal
        Dim ImportoAssegniIncass As Decimal
        Dim ImportoAssegniDaIncass As Decimal
        Dim strSQL As String
        Dim ImportoAssegniDare As Decimal
        Dim ImportoAssegniIncassDare As Decimal
        Dim ImportoAssegniDaIncassDare As Decimal

        ' Any exception ends the method and its message is shown. Labels set before the failure keep their new
        ' text; the rest keep the previous run's values.
        Try
            ' Example: two customer rows of 100 (cashed) and 250 (not cashed) give 350 total, 100
            ' cashed and 250 to cash. In the both-sides branch these in-memory sums are replaced
            ' by the query results.
            For i As Integer = 0 To DSTot.Tables(0).Rows.Count - 1
                ' Late-bound addition of the ImportoRata value. A DBNull amount raises an
                ' exception that the Catch reports.
                ImportoAssegni += DSTot.Tables(0).Rows(i)("ImportoRata")
                ' The Boolean value is used directly; True counts the rata as cashed.
                If DSTot.Tables(0).Rows(i)("AssegnoIncassato") Then
                    ImportoAssegniIncass += DSTot.Tables(0).Rows(i)("ImportoRata")
                Else
                    ImportoAssegniDaIncass += DSTot.Tables(0).Rows(i)("ImportoRata")
                End If

            Next

            ' Customers owe the company, so their amounts go to the Avere labels and Dare shows
            ' zero.
            If opzCliente.Checked = True Then
                lblTotImportoAssegniDare.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                lblTotImportoAssegniAvere.Text = FormatNumber(ImportoAssegni, SQL_intNumDecTotDoc)

                lblTotAssegniIncassatiDare.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                lblTotAssegniIncassatiAvere.Text = FormatNumber(ImportoAssegniIncass, SQL_intNumDecTotDoc)

                lblAssegniDaIncassareDare.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                lblAssegniDaIncassareAvere.Text = FormatNumber(ImportoAssegniDaIncass, SQL_intNumDecTotDoc)

            ElseIf opzFornitore.Checked = True Then

                ' Suppliers are paid by the company, so the amounts move to the Dare labels and
                ' Avere shows zero.
                lblTotImportoAssegniAvere.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                lblTotImportoAssegniDare.Text = FormatNumber(ImportoAssegni, SQL_intNumDecTotDoc)

                lblTotAssegniIncassatiAvere.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                lblTotAssegniIncassatiDare.Text = FormatNumber(ImportoAssegniIncass, SQL_intNumDecTotDoc)

                lblAssegniDaIncassareAvere.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                lblAssegniDaIncassareDare.Text = FormatNumber(ImportoAssegniDaIncass, SQL_intNumDecTotDoc)

            Else

                'rate da avere: cliente
                strSQL = "SELECT SUM(ImportoRata) AS Somma FROM TabPagamenti INNER JOIN TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento WHERE (TabPagamenti.IDPagamento > 0) " & substring & " AND (TabPagamenti.TipoDocumento = 2 OR TabPagamenti.TipoDocumento = 12 OR TabPagamenti.TipoDocumento = 8) " & strCondPagAssegni
                ' The filter fragment goes right after IDPagamento > 0. The type list ends with ")
                ' ", which supplies the space strCondPagAssegni needs before its leading AND.
                ImportoAssegni = cl._sqlScalar_dec(strSQL)
                lblTotImportoAssegniAvere.Text = FormatNumber(ImportoAssegni, SQL_intNumDecTotDoc)

                'rate da dare: fornitore
                strSQL = "SELECT SUM(ImportoRata) AS Somma FROM TabPagamenti INNER JOIN TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento WHERE (TabPagamenti.IDPagamento > 0) " & substring & " AND (TabPagamenti.TipoDocumento = 3 OR TabPagamenti.TipoDocumento = 10 OR TabPagamenti.TipoDocumento = 13 OR TabPagamenti.TipoDocumento = 14) " & strCondPagAssegni
                ImportoAssegniDare = cl._sqlScalar_dec(strSQL)
                lblTotImportoAssegniDare.Text = FormatNumber(ImportoAssegniDare, SQL_intNumDecTotDoc)

                'rate da avere: cliente
                strSQL = "SELECT SUM(ImportoRata) AS Somma FROM TabPagamenti INNER JOIN TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento WHERE (TabPagamenti.IDPagamento > 0) AND AssegnoIncassato = 'True' " & substring & " AND (TabPagamenti.TipoDocumento = 2 OR TabPagamenti.TipoDocumento = 12 OR TabPagamenti.TipoDocumento = 8) " & strCondPagAssegni
                ' AssegnoIncassato is compared with the string 'True'. SQL Server converts 'True'
                ' and 'False' to the bit values 1 and 0.
                ImportoAssegniIncass = cl._sqlScalar_dec(strSQL)
                lblTotAssegniIncassatiAvere.Text = FormatNumber(ImportoAssegniIncass, SQL_intNumDecTotDoc)

                'rate da dare: fornitore
                strSQL = "SELECT SUM(ImportoRata) AS Somma FROM TabPagamenti INNER JOIN TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento WHERE (TabPagamenti.IDPagamento > 0) AND AssegnoIncassato = 'True' " & substring & " AND (TabPagamenti.TipoDocumento = 3 OR TabPagamenti.TipoDocumento = 10 OR TabPagamenti.TipoDocumento = 13 OR TabPagamenti.TipoDocumento = 14) " & strCondPagAssegni
                ImportoAssegniIncassDare = cl._sqlScalar_dec(strSQL)
                lblTotAssegniIncassatiDare.Text = FormatNumber(ImportoAssegniIncassDare, SQL_intNumDecTotDoc)

                'rate da avere: cliente
                strSQL = "SELECT SUM(ImportoRata) AS Somma FROM TabPagamenti INNER JOIN TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento WHERE (TabPagamenti.IDPagamento > 0) AND AssegnoIncassato = 'False' " & substring & " AND (TabPagamenti.TipoDocumento = 2 OR TabPagamenti.TipoDocumento = 12 OR TabPagamenti.TipoDocumento = 8) " & strCondPagAssegni
                ImportoAssegniDaIncass = cl._sqlScalar_dec(strSQL)
                lblAssegniDaIncassareAvere.Text = FormatNumber(ImportoAssegniDaIncass, SQL_intNumDecTotDoc)

                'rate da dare: fornitore
                strSQL = "SELECT SUM(ImportoRata) AS Somma FROM TabPagamenti INNER JOIN TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento WHERE (TabPagamenti.IDPagamento > 0) AND AssegnoIncassato = 'False' " & substring & " AND (TabPagamenti.TipoDocumento = 3 OR TabPagamenti.TipoDocumento = 10 OR TabPagamenti.TipoDocumento = 13 OR TabPagamenti.TipoDocumento = 14) " & strCondPagAssegni
                ImportoAssegniDaIncassDare = cl._sqlScalar_dec(strSQL)
                lblAssegniDaIncassareDare.Text = FormatNumber(ImportoAssegniDaIncassDare, SQL_intNumDecTotDoc)

            End If

            ' The net values are read back from the label text rather than the variables, so they
            ' are right in all three branches. CDbl parses with the current culture, the same one
            ' FormatNumber wrote with; for example 1,200.00 to receive minus 450.00 to pay shows
            ' 750.00.
            lblTotaleSaldoResiduo.Text = FormatNumber((CDbl(lblAssegniDaIncassareAvere.Text) - CDbl(lblAssegniDaIncassareDare.Text)), SQL_intNumDecTotDoc)
            ' Net total of all cheques. In the customer-only example this is 350 minus 0, which is
            ' 350.
            lblTotaleImporto.Text = FormatNumber((CDbl(lblTotImportoAssegniAvere.Text) - CDbl(lblTotImportoAssegniDare.Text)), SQL_intNumDecTotDoc)

        Catch ex As Exception
            MessageBox.Show(ex.Message)

        End Try

    End Sub

End Class
