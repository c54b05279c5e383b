Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class PannelloPrincipale
    Inherits System.Windows.Forms.Form

#Region "GRAFICI"
    ''' <summary>
    ''' Pressing Enter in the end-year combo validates the two years and redraws the range chart;
    ''' every other key falls through without effect.
    ''' </summary>
    Private Sub cmbAdAnno_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbAdAnno.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cmbDaAnno.Text <> "" Then
                ' The years are compared as text, which orders them like numbers only while both
                ' have the same digit count, e.g. "2019" < "2021". Returning here leaves the chart
                ' already on screen untouched.
                If cmbDaAnno.Text > cmbAdAnno.Text Then
                    MessageBox.Show("L'anno finale non può essere inferiore all'anno di partenza.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                Else
                    ' An equal pair is refused, so a range chart drawn from here always spans at
                    ' least two years.
                    If cmbDaAnno.Text = cmbAdAnno.Text Then
                        MessageBox.Show("Scegliere un anno diverso dall'altro.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Return
                    End If
                End If
            End If
            ' The empty branch does nothing: drawing needs both years, and the checks above are
            ' skipped when the start year is blank.
            If cmbDaAnno.Text = "" Or cmbAdAnno.Text = "" Then
            Else
                ' The wait cursor covers the SQL queries, two per year, which run synchronously on
                ' the UI thread before the cursor is restored.
                Me.Cursor = Cursors.WaitCursor
                ' The first checked option wins; with none checked no chart is drawn, but the
                ' cursor is still reset below.
                If ChekEntrate.Checked = True Then
                    GraficoEntrateCreditiDaAnno_A_Anno(cmbDaAnno.Text, cmbAdAnno.Text)
                ElseIf ChekUscite.Checked = True Then
                    GraficoUsciteDebitiDaAnno_A_Anno(cmbDaAnno.Text, cmbAdAnno.Text)
                ElseIf ChekEntrateUscite.Checked = True Then
                    GraficoEntrateUsciteDaAnno_A_Anno(cmbDaAnno.Text, cmbAdAnno.Text)
                End If
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub
    ''' <summary>
    ''' Repeats the validation and redraw of the Enter handler whenever a year is picked from the
    ''' list, so the chart follows the selection without a key press.
    ''' </summary>
    Private Sub cmbAdAnno_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAdAnno.SelectedIndexChanged
        If cmbDaAnno.Text <> "" Then
            If cmbDaAnno.Text > cmbAdAnno.Text Then
                MessageBox.Show("L'anno finale non può essere inferiore all'anno di partenza.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            Else
                If cmbDaAnno.Text = cmbAdAnno.Text Then
                    MessageBox.Show("Scegliere un anno diverso dall'altro.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Return
                End If
            End If
        End If
        If cmbDaAnno.Text = "" Or cmbAdAnno.Text = "" Then
        Else
            Me.Cursor = Cursors.WaitCursor
            If ChekEntrate.Checked = True Then
                GraficoEntrateCreditiDaAnno_A_Anno(cmbDaAnno.Text, cmbAdAnno.Text)
            ElseIf ChekUscite.Checked = True Then
                GraficoUsciteDebitiDaAnno_A_Anno(cmbDaAnno.Text, cmbAdAnno.Text)
            ElseIf ChekEntrateUscite.Checked = True Then
                GraficoEntrateUsciteDaAnno_A_Anno(cmbDaAnno.Text, cmbAdAnno.Text)
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Resets Chart1 to two empty series, Entrate and Crediti, which the drawing methods later fill
    ''' by name. Clearing first keeps the names unique, so Chart1.Series("Entrate") finds exactly
    ''' the series added here.
    ''' </summary>
    Public Sub PulisciGraficoEntrateCrediti()
        Chart1.Series.Clear()

        Dim Entrate As New Series
        Dim Crediti As New Series
        Dim ChartArea1 As New ChartArea

        Entrate.BorderColor = Color.Black
        Entrate.BorderWidth = 2

        ' The series attach by name to the chart area ChartArea1 and the legend Legend1, so Chart1
        ' must already contain items with those names.
        Entrate.ChartArea = "ChartArea1"
        Entrate.Color = Color.FromArgb(0, 192, 0)
        Entrate.Legend = "Legend1"
        Entrate.Name = "Entrate"
        Entrate.CustomProperties = "DrawingStyle=Emboss"

        Entrate.SmartLabelStyle.IsMarkerOverlappingAllowed = True
        Entrate.SmartLabelStyle.IsOverlappedHidden = False
        Entrate.SmartLabelStyle.MaxMovingDistance = 50
        ' Y values are stored as Double, although the queried sums arrive as Decimal.
        Entrate.YValueType = DataVisualization.Charting.ChartValueType.Double

        Crediti.ChartArea = "ChartArea1"
        Crediti.Color = Color.FromArgb(44, 149, 207)
        Crediti.Legend = "Legend1"
        Crediti.Name = "Crediti"
        Crediti.CustomProperties = "DrawingStyle=Emboss"
        Crediti.LabelBorderWidth = 2

        Chart1.Series.Add(Entrate)
        Chart1.Series.Add(Crediti)

        ' Redraws the emptied chart and resets automatically computed axis values, so the scale of
        ' a previous chart does not carry over to the new data.
        Chart1.DataBind()
        Chart1.Update()
        Chart1.Refresh()
        Chart1.ResetAutoValues()
    End Sub
    ''' <summary>
    ''' Plots one year month by month: twelve points per series, labelled with month names,
    ''' comparing ledger income with unpaid receivable instalments due in each month. Anno must be a
    ''' numeric year string, because Convert.ToInt32 below throws otherwise.
    ''' </summary>
    Public Sub GraficoEntrateCrediti(ByVal Anno As String)
        PulisciGraficoEntrateCrediti()

        ' An interval of 1 puts a label on every category, so all twelve months appear on the X
        ' axis.
        Chart1.ChartAreas(0).AxisX.Interval = 1
        ' Y-axis labels use the format string returned by RicavaFormattazioneNumeri from
        ' SQL_intNumDecTotDoc() and _TipoValuta.
        Chart1.ChartAreas(0).AxisY.LabelStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta)

        'Entrate e Crediti
        Dim mese As String
        Dim DaGiorno As String
        Dim Giorno As String
        Dim sqlEntrate As String
        Dim Entrate As Decimal  'declare la variabile per i dati

        Dim sqlCrediti As String
        Dim Crediti As Decimal

        ' Runs two queries per month, so one chart costs 24 database round trips.
        For i As Integer = 1 To 12
            mese = i
            ' Gives the last day of the month as text, e.g. DaysInMonth(2024, 2) = 29 and
            ' DaysInMonth(2023, 2) = 28. It serves as the upper day bound in both queries.
            Giorno = DateTime.DaysInMonth(Convert.ToInt32(Anno), i)
            ' MonthName returns the month's name in the current culture, and that name becomes the
            ' X category of both points.
            DaGiorno = MonthName(i)

            'Entrate
            sqlEntrate = " SELECT SUM(Entrate) AS Expr1 " &
                         " FROM TabPrimaNotaContabile " &
                         " WHERE (DATEPART(DAY, TabPrimaNotaContabile.Data) <= '" & Giorno & "') AND " &
                         " (DATEPART(MONTH, TabPrimaNotaContabile.Data) = '" & mese & "') AND " &
                         "(DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & Anno & "') AND " &
                         " (DATEPART(DAY, TabPrimaNotaContabile.Data) >= '1') AND " &
                         " (DATEPART(MONTH, TabPrimaNotaContabile.Data) = '" & mese & "') AND " &
                         "(DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & Anno & "') AND " &
                         "(TabPrimaNotaContabile.TipoDocumento <> 7)"

            ' The WHERE repeats the month and year and bounds the day between 1 and the month's
            ' last day. In effect it sums Entrate over every ledger row of that month and year,
            ' skipping TipoDocumento 7.
            Entrate = cl._sqlScalar_dec(sqlEntrate)
            ' Each month adds one point at the same category in both series, so the bars pair up
            ' month by month.
            Chart1.Series("Entrate").Points.AddXY(DaGiorno, Entrate)

            'Crediti
            sqlCrediti = " SELECT SUM(TabPagamenti.ImportoRata) AS Somma FROM TabPagamenti INNER JOIN  " &
                           " TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento  WHERE (TabPagamenti.TipoDocumento = 2) AND " &
                           "(TabPagamenti.DataScadenzaRata >= '" & FormattaDataISO(New Date(Convert.ToInt32(Anno), i, 1)) & "') AND " &
                           "(TabPagamenti.DataScadenzaRata <= '" & FormattaDataISO(New Date(Convert.ToInt32(Anno), i, Convert.ToInt32(Giorno))) & "') AND " &
                           "(TabPagamenti.Saldato = 0) Or " &
                           " (TabPagamenti.TipoDocumento = 8) AND " &
                           "(TabPagamenti.DataScadenzaRata >= '" & FormattaDataISO(New Date(Convert.ToInt32(Anno), i, 1)) & "') AND " &
                           "(TabPagamenti.DataScadenzaRata <= '" & FormattaDataISO(New Date(Convert.ToInt32(Anno), i, Convert.ToInt32(Giorno))) & "') AND " &
                           "(TabPagamenti.Saldato = 0) Or " &
                           " (TabPagamenti.TipoDocumento = 9) " &
                           " AND (TabPagamenti.DataScadenzaRata >= '" & FormattaDataISO(New Date(Convert.ToInt32(Anno), i, 1)) & "') AND " &
                           "(TabPagamenti.DataScadenzaRata <= '" & FormattaDataISO(New Date(Convert.ToInt32(Anno), i, Convert.ToInt32(Giorno))) & "') AND " &
                           "(TabPagamenti.Saldato = 0) Or " &
                           " (TabPagamenti.TipoDocumento = 13) AND " &
                           "(TabPagamenti.DataScadenzaRata >= '" & FormattaDataISO(New Date(Convert.ToInt32(Anno), i, 1)) & "') AND " &
                           "(TabPagamenti.DataScadenzaRata <= '" & FormattaDataISO(New Date(Convert.ToInt32(Anno), i, Convert.ToInt32(Giorno))) & "') AND " &
                           "(TabPagamenti.Saldato = 0)"

            ' The WHERE has no parentheses around its groups, and SQL evaluates AND before OR. It
            ' therefore reads as four alternatives, one each for TipoDocumento 2, 8, 9 and 13,
            ' each limited to unpaid instalments (Saldato = 0) due within the month. For March
            ' 2024 the bounds are 1 and 31 March 2024, built from year, month and day numbers, so
            ' they do not depend on the current culture.
            Crediti = cl._sqlScalar_dec(sqlCrediti)
            Chart1.Series("Crediti").Points.AddXY(DaGiorno, Crediti)

        Next
        ' Queues one repaint once all twelve months of both series are in place.
        Chart1.Invalidate()
    End Sub
    ''' <summary>
    ''' Plots one point per year from AnnoInizio to AnnoFine inclusive, comparing the year's ledger
    ''' income with receivable instalments due that year and still unpaid. If AnnoInizio is above
    ''' AnnoFine, the loop never runs and the chart stays empty.
    ''' </summary>
    Public Sub GraficoEntrateCreditiDaAnno_A_Anno(ByVal AnnoInizio As String, ByVal AnnoFine As String)
        PulisciGraficoEntrateCrediti()

        Chart1.ChartAreas(0).AxisX.Interval = 1
        Chart1.ChartAreas(0).AxisY.LabelStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta)

        Dim sqlEntrate As String
        Dim Entrate As Decimal

        Dim sqlCrediti As String
        Dim Crediti As Decimal

        Dim DaAnno As Integer = Convert.ToInt32(AnnoInizio)
        Dim ADanno As Integer = Convert.ToInt32(AnnoFine)
        ' i only counts the passes; DaAnno holds the year actually queried and plotted. DaAnno is
        ' increased at the end of each pass, so the two stay equal. For 2019 to 2021 there are
        ' three passes, with DaAnno set to 2019, 2020 and 2021.
        For i As Integer = DaAnno To ADanno

            sqlEntrate = " SELECT SUM(Entrate) AS Expr1 " &
                            " FROM TabPrimaNotaContabile " &
                            " WHERE (DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & DaAnno & "')" &
                            " AND (TabPrimaNotaContabile.TipoDocumento <> 7)"
            ' Sums Entrate for the whole year, skipping TipoDocumento 7, with no month or day
            ' filter.
            Entrate = cl._sqlScalar_dec(sqlEntrate)
            ' The X value is the integer year, so points sit at numeric positions rather than at
            ' month-name categories.
            Chart1.Series("Entrate").Points.AddXY(DaAnno, Entrate)

            sqlCrediti = " SELECT SUM(TabPagamenti.ImportoRata) AS Somma " &
                                        " FROM TabPagamenti INNER JOIN  " &
                                        " TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento" &
                                        "  WHERE (TabPagamenti.TipoDocumento = 2) AND" &
                                        " (TabPagamenti.DataScadenzaRata >= '" & FormattaDataISO(CDate("1/1/" & DaAnno)) & "') AND " &
                                        "(TabPagamenti.DataScadenzaRata <= '" & FormattaDataISO(CDate("31/12/" & DaAnno)) & "') AND" &
                                        " (TabPagamenti.Saldato = 0) Or " &
                                        " (TabPagamenti.TipoDocumento = 8) AND" &
                                        " (TabPagamenti.DataScadenzaRata >= '" & FormattaDataISO(CDate("1/1/" & DaAnno)) & "') AND " &
                                        "(TabPagamenti.DataScadenzaRata <= '" & FormattaDataISO(CDate("31/12/" & DaAnno)) & "') AND" &
                                        " (TabPagamenti.Saldato = 0) Or " &
                                        " (TabPagamenti.TipoDocumento = 9) " &
                                        " AND (TabPagamenti.DataScadenzaRata >= '" & FormattaDataISO(CDate("1/1/" & DaAnno)) & "') AND " &
                                        "(TabPagamenti.DataScadenzaRata <= '" & FormattaDataISO(CDate("31/12/" & DaAnno)) & "') AND " &
                                        "(TabPagamenti.Saldato = 0) Or " &
                                        " (TabPagamenti.TipoDocumento = 13) AND" &
                                        " (TabPagamenti.DataScadenzaRata >= '" & FormattaDataISO(CDate("1/1/" & DaAnno)) & "') AND " &
                                        "(TabPagamenti.DataScadenzaRata <= '" & FormattaDataISO(CDate("31/12/" & DaAnno)) & "') AND " &
                                        "(TabPagamenti.Saldato = 0)"

            ' Uses the same four-way OR over TipoDocumento 2, 8, 9 and 13 as the monthly version.
            ' Each group here is bounded to 1 January through 31 December of DaAnno.
            Crediti = cl._sqlScalar_dec(sqlCrediti)
            Chart1.Series("Crediti").Points.AddXY(DaAnno, Crediti)

            ' Invalidate only queues a repaint, so the chart is painted after the loop returns
            ' control to the form.
            Chart1.Invalidate()
            ' This must remain the last step of the pass, because every query and point above
            ' reads DaAnno, not i.
            DaAnno = DaAnno + 1
        Next
    End Sub

    'Uscite
    Public Sub PulisciGraficoUsciteDebiti()
        ' Resets Chart1 to empty Uscite and Debiti series for the expense charts. Clearing first
        ' keeps the names unique for the Series(...) lookups in the drawing methods.
        Chart1.Series.Clear()

        Dim Uscite As New Series
        Dim Debiti As New Series
        Dim ChartArea1 As New ChartArea

        Uscite.ChartArea = "ChartArea1"
        Uscite.Color = Color.Red
        Uscite.Legend = "Legend1"
        Uscite.Name = "Uscite"
        Uscite.CustomProperties = "DrawingStyle=Emboss"

        Uscite.SmartLabelStyle.IsMarkerOverlappingAllowed = True
        Uscite.SmartLabelStyle.IsOverlappedHidden = False
        Uscite.SmartLabelStyle.MaxMovingDistance = 50
        Uscite.YValueType = DataVisualization.Charting.ChartValueType.Double

        Debiti.ChartArea = "ChartArea1"
        Debiti.Color = Color.FromArgb(255, 192, 128)
        Debiti.Legend = "Legend1"
        Debiti.Name = "Debiti"
        Debiti.CustomProperties = "DrawingStyle=Emboss"

        ' Only the Uscite bars get a black outline; Debiti sets a label border width instead.
        Uscite.BorderColor = Color.Black
        Uscite.BorderWidth = 2
        Debiti.LabelBorderWidth = 2

        Chart1.Series.Add(Uscite)
        Chart1.Series.Add(Debiti)

        Chart1.DataBind()
        Chart1.Update()
        Chart1.Refresh()
        Chart1.ResetAutoValues()
    End Sub
    ''' <summary>
    ''' Plots one year month by month, comparing ledger Uscite with unpaid payable instalments due
    ''' in each month. Anno must convert to an integer year.
    ''' </summary>
    Public Sub GraficoUsciteDebiti(ByVal Anno As String)
        Me.Cursor = Cursors.WaitCursor
        PulisciGraficoUsciteDebiti()

        Chart1.ChartAreas(0).AxisX.Interval = 1
        Chart1.ChartAreas(0).AxisY.LabelStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta)

        'Uscite e Debiti

        Dim sqlUscite As String
        Dim Uscite As Decimal
        Dim mese As String
        Dim Giorni As String
        Dim DaGiorno As String
        Dim sqlDebiti As String
        Dim Debiti As Decimal

        For i As Integer = 1 To 12
            mese = i
            ' Gives the last day number of month i as text, e.g. 30 for April. It bounds both the
            ' ledger day filter and the due-date range.
            Giorni = DateTime.DaysInMonth(Convert.ToInt32(Anno), i)
            DaGiorno = MonthName(i)

            sqlUscite = " SELECT SUM(Uscite) AS Expr1 " &
                        " FROM TabPrimaNotaContabile " &
                        " WHERE (DATEPART(DAY, TabPrimaNotaContabile.Data) <= '" & Giorni & "') AND " &
                        " (DATEPART(MONTH, TabPrimaNotaContabile.Data) = '" & mese & "') AND " &
                        "(DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & Anno & "') AND " &
                        " (DATEPART(DAY, TabPrimaNotaContabile.Data) >= '1') AND " &
                        " (DATEPART(MONTH, TabPrimaNotaContabile.Data) = '" & mese & "') AND " &
                        "(DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & Anno & "') AND " &
                        "(TabPrimaNotaContabile.TipoDocumento <> 7)"

            ' As with income, the day bounds cover the whole month, so this sums Uscite for the
            ' month and year, skipping TipoDocumento 7.
            Uscite = cl._sqlScalar_dec(sqlUscite)
            Chart1.Series("Uscite").Points.AddXY(DaGiorno, Uscite)
            'debiti
            sqlDebiti = " SELECT SUM(TabPagamenti.ImportoRata) AS Somma " &
                            " FROM TabPagamenti INNER JOIN  " &
                            " TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento " &
                            " WHERE (TabPagamenti.TipoDocumento = 12) AND " &
                            "(TabPagamenti.DataScadenzaRata >= '" & FormattaDataISO(CDate("1/" & mese & "/" & Anno)) & "') AND " &
                            "(TabPagamenti.DataScadenzaRata <= '" & FormattaDataISO(CDate(Giorni & "/" & mese & "/" & Anno)) & "') AND " &
                            "(TabPagamenti.Saldato = 0) Or " &
                            " (TabPagamenti.TipoDocumento = 10) AND " &
                            "(TabPagamenti.DataScadenzaRata >= '" & FormattaDataISO(CDate("1/" & mese & "/" & Anno)) & "') AND " &
                            "(TabPagamenti.DataScadenzaRata <= '" & FormattaDataISO(CDate(Giorni & "/" & mese & "/" & Anno)) & "') AND " &
                            "(TabPagamenti.Saldato = 0) Or " &
                            " (TabPagamenti.TipoDocumento = 3) " &
                            " AND (TabPagamenti.DataScadenzaRata >= '" & FormattaDataISO(CDate("1/" & mese & "/" & Anno)) & "') AND " &
                            "(TabPagamenti.DataScadenzaRata <= '" & FormattaDataISO(CDate(Giorni & "/" & mese & "/" & Anno)) & "') AND " &
                            "(TabPagamenti.Saldato = 0) "

            ' AND is evaluated before OR, so the filter reads as three alternatives, TipoDocumento
            ' 12, 10 or 3. Each is limited to unpaid instalments (Saldato = 0) due between the 1st
            ' and the last day of the month.
            Debiti = cl._sqlScalar_dec(sqlDebiti)
            Chart1.Series("Debiti").Points.AddXY(DaGiorno, Debiti)
        Next

        ' Queues a single repaint after all twelve month pairs have been added.
        Chart1.Invalidate()
    End Sub
    ''' <summary>
    ''' Plots one point per year from AnnoInizio to AnnoFine inclusive, comparing yearly ledger
    ''' expenses with payable instalments due that year and still unpaid.
    ''' </summary>
    Public Sub GraficoUsciteDebitiDaAnno_A_Anno(ByVal AnnoInizio As String, ByVal AnnoFine As String)
        PulisciGraficoUsciteDebiti()

        Chart1.ChartAreas(0).AxisX.Interval = 1
        Chart1.ChartAreas(0).AxisY.LabelStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta)


        Dim sqlUscite As String
        Dim Uscite As Decimal

        Dim sqlDebiti As String
        Dim Debiti As Decimal

        Dim DaAnno As Integer = Convert.ToInt32(AnnoInizio)
        Dim ADanno As Integer = Convert.ToInt32(AnnoFine)
        ' As in the income range chart, DaAnno carries the queried year and advances once per pass
        ' alongside i.
        For i As Integer = DaAnno To ADanno

            sqlUscite = " SELECT SUM(Uscite) AS Expr1 " &
                        " FROM TabPrimaNotaContabile " &
                        " WHERE (DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & DaAnno & "')" &
                        " AND (TabPrimaNotaContabile.TipoDocumento <> 7)"
            ' Sums Uscite for the whole calendar year DaAnno, skipping TipoDocumento 7.
            Uscite = cl._sqlScalar_dec(sqlUscite)
            Chart1.Series("Uscite").Points.AddXY(DaAnno, Uscite)


            sqlDebiti = " SELECT SUM(TabPagamenti.ImportoRata) AS Somma " &
                        " FROM TabPagamenti INNER JOIN  " &
                        " TabDocumenti ON TabPagamenti.IDDocumento = TabDocumenti.IDDocumento " &
                        " WHERE (TabPagamenti.TipoDocumento = 12) AND " &
                        "(TabPagamenti.DataScadenzaRata >= '" & FormattaDataISO(CDate("1/1/" & DaAnno)) & "') AND " &
                        "(TabPagamenti.DataScadenzaRata <= '" & FormattaDataISO(CDate("31/12/" & DaAnno)) & "') AND " &
                        "(TabPagamenti.Saldato = 0) Or " &
                        " (TabPagamenti.TipoDocumento = 10) AND " &
                        "(TabPagamenti.DataScadenzaRata >= '" & FormattaDataISO(CDate("1/1/" & DaAnno)) & "') AND " &
                        "(TabPagamenti.DataScadenzaRata <= '" & FormattaDataISO(CDate("31/12/" & DaAnno)) & "') AND " &
                        "(TabPagamenti.Saldato = 0) Or " &
                        " (TabPagamenti.TipoDocumento = 3) " &
                        " AND (TabPagamenti.DataScadenzaRata >= '" & FormattaDataISO(CDate("1/1/" & DaAnno)) & "') AND " &
                        "(TabPagamenti.DataScadenzaRata <= '" & FormattaDataISO(CDate("31/12/" & DaAnno)) & "') AND " &
                        "(TabPagamenti.Saldato = 0) "

            ' Uses a three-way OR over TipoDocumento 12, 10 and 3, each group bounded to 1 January
            ' through 31 December of DaAnno and to Saldato = 0.
            Debiti = cl._sqlScalar_dec(sqlDebiti)
            Chart1.Series("Debiti").Points.AddXY(DaAnno, Debiti)

            Chart1.Invalidate()
            ' This must stay the final step, so the next pass queries and plots the following
            ' year.
            DaAnno = DaAnno + 1
        Next
    End Sub

    'Entrate/Uscite
    Public Sub PulisciGraficoEntrateUscite()
        ' Resets Chart1 to empty Entrate and Uscite series, both filled from the ledger. The name
        ' Uscite is also used by the expense chart, which is possible only because Series.Clear
        ' removed that series first.
        Chart1.Series.Clear()

        Dim Entrate As New Series
        Dim Uscite As New Series
        Dim ChartArea1 As New ChartArea

        Entrate.ChartArea = "ChartArea1"
        Entrate.Color = Color.FromArgb(0, 192, 0)
        Entrate.Legend = "Legend1"
        Entrate.Name = "Entrate"
        Entrate.CustomProperties = "DrawingStyle=Emboss"

        Entrate.SmartLabelStyle.IsMarkerOverlappingAllowed = True
        Entrate.SmartLabelStyle.IsOverlappedHidden = False
        Entrate.SmartLabelStyle.MaxMovingDistance = 50
        Entrate.YValueType = DataVisualization.Charting.ChartValueType.Double

        Uscite.ChartArea = "ChartArea1"
        Uscite.Color = Color.Red
        Uscite.Legend = "Legend1"
        Uscite.Name = "Uscite"
        Uscite.CustomProperties = "DrawingStyle=Emboss"

        ' Only the Entrate bars get a black outline; Uscite sets a label border width instead.
        Entrate.BorderColor = Color.Black
        Entrate.BorderWidth = 2
        Uscite.LabelBorderWidth = 2

        Chart1.Series.Add(Entrate)
        Chart1.Series.Add(Uscite)

        Chart1.DataBind()
        Chart1.Update()
        Chart1.Refresh()
        Chart1.ResetAutoValues()
    End Sub
    ''' <summary>
    ''' Plots one year month by month, comparing income with expenses. Both values come from
    ''' TabPrimaNotaContabile, so no instalment data is involved.
    ''' </summary>
    Public Sub GraficoEntrateUscite(ByVal Anno As String)
        PulisciGraficoEntrateUscite()

        Chart1.ChartAreas(0).AxisX.Interval = 1
        Chart1.ChartAreas(0).AxisY.LabelStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta)

        'Entrate
        Dim mese As String
        Dim Giorni As String
        Dim DaGiorno As String
        Dim sqlEntrate As String
        Dim Entrate As Decimal  'declare la variabile per i dati

        Dim sqlUscite As String
        Dim Uscite As Decimal

        For i As Integer = 1 To 12
            mese = i
            ' Gives the month's last day as text, e.g. 31 for January, used as the upper day bound
            ' in both queries.
            Giorni = DateTime.DaysInMonth(Convert.ToInt32(Anno), i)
            DaGiorno = MonthName(i)

            'Entrate
            sqlEntrate = " SELECT SUM(Entrate) AS Expr1 " &
                        " FROM TabPrimaNotaContabile " &
                        " WHERE (DATEPART(DAY, TabPrimaNotaContabile.Data) <= '" & Giorni & "') AND " &
                        " (DATEPART(MONTH, TabPrimaNotaContabile.Data) = '" & mese & "') AND " &
                        "(DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & Anno & "') AND " &
                        " (DATEPART(DAY, TabPrimaNotaContabile.Data) >= '1') AND " &
                        " (DATEPART(MONTH, TabPrimaNotaContabile.Data) = '" & mese & "') AND " &
                        "(DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & Anno & "') AND " &
                        "(TabPrimaNotaContabile.TipoDocumento <> 7)"

            ' Sums Entrate over every ledger row of the month and year, excluding TipoDocumento 7.
            Entrate = cl._sqlScalar_dec(sqlEntrate)
            Chart1.Series("Entrate").Points.AddXY(DaGiorno, Entrate)

            'Uscite
            sqlUscite = " SELECT SUM(Uscite) AS Expr1 " &
                        " FROM TabPrimaNotaContabile " &
                        " WHERE (DATEPART(DAY, TabPrimaNotaContabile.Data) <= '" & Giorni & "') AND " &
                        " (DATEPART(MONTH, TabPrimaNotaContabile.Data) = '" & mese & "') AND " &
                        "(DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & Anno & "') AND " &
                        " (DATEPART(DAY, TabPrimaNotaContabile.Data) >= '1') AND " &
                        " (DATEPART(MONTH, TabPrimaNotaContabile.Data) = '" & mese & "') AND " &
                        "(DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & Anno & "') AND " &
                        "(TabPrimaNotaContabile.TipoDocumento <> 7)"

            ' Uses the same filter as the Entrate query, so each month's pair of bars totals the
            ' two columns over the same set of ledger rows.
            Uscite = cl._sqlScalar_dec(sqlUscite)
            Chart1.Series("Uscite").Points.AddXY(DaGiorno, Uscite)
        Next
        Chart1.Invalidate()
    End Sub
    ''' <summary>
    ''' Plots yearly income against yearly expenses from AnnoInizio to AnnoFine inclusive, with one
    ''' pair of bars per year keyed by the integer year.
    ''' </summary>
    Public Sub GraficoEntrateUsciteDaAnno_A_Anno(ByVal AnnoInizio As String, ByVal AnnoFine As String)
        PulisciGraficoEntrateUscite()

        Chart1.ChartAreas(0).AxisX.Interval = 1
        Chart1.ChartAreas(0).AxisY.LabelStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecTotDoc(), _TipoValuta)

        Dim sqlEntrate As String
        Dim Entrate As Decimal

        Dim sqlUscite As String
        Dim Uscite As Decimal

        Dim DaAnno As Integer = Convert.ToInt32(AnnoInizio)
        Dim ADanno As Integer = Convert.ToInt32(AnnoFine)
        For i As Integer = DaAnno To ADanno

            sqlEntrate = " SELECT SUM(Entrate) AS Expr1 " &
                            " FROM TabPrimaNotaContabile " &
                            " WHERE (DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & DaAnno & "')" &
                            " AND (TabPrimaNotaContabile.TipoDocumento <> 7)"
            ' Whole-year sum of Entrate for DaAnno, skipping TipoDocumento 7.
            Entrate = cl._sqlScalar_dec(sqlEntrate)
            Chart1.Series("Entrate").Points.AddXY(DaAnno, Entrate)

            sqlUscite = " SELECT SUM(Uscite) AS Expr1 " &
                    " FROM TabPrimaNotaContabile " &
                    " WHERE (DATEPART(YEAR, TabPrimaNotaContabile.Data) = '" & DaAnno & "')" &
                    " AND (TabPrimaNotaContabile.TipoDocumento <> 7)"
            ' Whole-year sum of Uscite over the same rows as the Entrate query, so both bars of a
            ' year describe the same ledger entries.
            Uscite = cl._sqlScalar_dec(sqlUscite)
            Chart1.Series("Uscite").Points.AddXY(DaAnno, Uscite)

            Chart1.Invalidate()
            ' This must stay last, because both queries of the next pass read DaAnno, e.g. 2020
            ' after 2019.
            DaAnno = DaAnno + 1
        Next
    End Sub
#End Region

End Class
