Imports System.Text

''' <summary>
''' Lets the user pick, from one supplier's invoices, the one that a credit-note line reverses. The
''' owning form first calls FiltraDati with the supplier, the amount to reverse and a date.
''' FiltraDati resets the period filter to the current month and calls FIltraFatture, which builds
''' the query and binds dgDoc. Each row entered in dgDoc loads that document's totals and, through
''' FiltraPagamenti, its instalments. On confirmation, btnAggiungiAlDoc writes the chosen invoice
''' into row _numRiga of the owner's dgDettagli, so Owner must be a Form_RegNCreditoForn and
''' _numRiga must be set before the user confirms.
''' </summary>
Public Class Form_StornaInFatturaForn

    Dim TipoAggiornamento As String
    Dim strTipoNominativo As String
    Dim intIDBancaNominativo As Integer
    ''' <summary>
    ''' Document type of the row last entered in dgDoc, copied from the reloaded document record.
    ''' </summary>
    Dim intIDTipoDocFattura As Integer
    ''' <summary>
    ''' Supplier id that both branches of the invoice query filter on; set only by FiltraDati.
    ''' </summary>
    Dim intIDFornitore As Integer
    ''' <summary>
    ''' Year taken from the date passed to FiltraDati.
    ''' </summary>
    Dim intAnnoDocumento As Integer
    ''' <summary>
    ''' Amount shown in the header label as the total to reverse.
    ''' </summary>
    Dim _ImportoDaStornare As Decimal
    ''' <summary>
    ''' Row index in the owner's dgDettagli that receives the chosen invoice reference.
    ''' </summary>
    Public _numRiga As Integer

    Public Sub FiltraDati(intID_Forn As Integer, strFornitore As String, strDescrizioneNC As String, intIDNotaC As Integer, valImporoDaStorn As Decimal, dataFattura As Date)

        ' Year() keeps only the year part of the date passed in.
        intAnnoDocumento = Year(dataFattura)
        intIDFornitore = intID_Forn
        lblNomeFornitore.Text = strFornitore
        _ImportoDaStornare = valImporoDaStorn

        txtTotImpNC.Text = Format(_ImportoDaStornare, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        ' If the box held text, clearing it raises TextChanged, which runs a query before the one
        ' at the end of this method.
        txtNumFattForn.Text = Nothing
        cmbAnno1.Text = Year(DataNow)
        ' Setting Checked from code does not raise Click, so the highlight colours of
        ' opzMeseCorrente_Click are repeated here by hand.
        opzMeseCorrente.Checked = True
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.FromArgb(44, 149, 207)
        opzMeseCorrente.ForeColor = Color.White
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Enabled = False
        ' Runs the query with the state just reset: current month, no invoice-number filter.
        FIltraFatture()


    End Sub

    Public Sub FIltraFatture()

        Dim strFiltraPeriodo As String
        Dim strDataRegDoc As String
        Dim strNumFattForn As String = Convert.ToString(Trim(txtNumFattForn.Text))  'numero fattura
        Dim intAnno1 As Integer
        Dim ggOggi As Integer = Convert.ToInt32(DataNow.Day)
        Dim mmOggi As Integer = DataNow.Month
        Dim aaOggi As Integer = DataNow.Year
        strDataRegDoc = Date.Parse(Convert.ToString(Convert.ToString(aaOggi) + "/" + Convert.ToString(mmOggi) + "/" + Convert.ToString(ggOggi)))

        ' filtra per periodo
        If opzDate.Checked Then
            ' In date mode the shared DataInizio/DataFine are refreshed from the pickers before
            ' the SQL text is built.
            DataInizio = CDate(dteDataInizio.Text)
            DataFine = CDate(dteDataFine.Text)
        End If

        If opzMeseCorrente.Checked Then
            strFiltraPeriodo = "MeseCorr"
        End If

        If opzAnno.Checked Then
            strFiltraPeriodo = "PerAnno"
        End If

        If opzDate.Checked Then
            strFiltraPeriodo = "PerDate"
        End If

        ' With "Fino ad Oggi" the mode stays Nothing, so no Case below matches and no period
        ' condition is added.
        If opzAdOggi.Checked Then
            strFiltraPeriodo = Nothing
        End If


        ' An empty year box gives 0; cmbAnno1_TextChanged refills the box with the current year
        ' when it is cleared.
        Integer.TryParse(cmbAnno1.Text, intAnno1)

        Dim Testo As StringBuilder = New StringBuilder()

        ' filtra File in base al periodo selezionato
        Select Case strFiltraPeriodo
            Case "MeseCorr"

                ' Month and year come from today, not from the pickers or the combo.
                Testo.Append(" AND DATEPART(month, TabDocumenti.DataFattFornitore) = '" & Convert.ToString(mmOggi) & "'" & " AND DATEPART(YEAR, TabDocumenti.DataFattFornitore) = '" & Convert.ToString(aaOggi) & "'")

            Case "PerAnno"

                Testo.Append(" AND DATEPART(YEAR, TabDocumenti.DataFattFornitore) = '" & Convert.ToString(intAnno1) & "'")

            Case "PerDate"

                ' Both bounds are inclusive.
                Testo.Append(" AND TabDocumenti.DataFattFornitore >= '" & FormattaDataISO(DataInizio) & "'" & " AND TabDocumenti.DataFattFornitore <= '" & FormattaDataISO(DataFine) & "'")
        End Select

        If Len2(txtNumFattForn.Text) <> 0 Then
            ' Prefix match through a parameter: typing 12 matches invoice numbers 12, 120 and
            ' 12/B.
            Testo.Append(" AND NumFattFornitore LIKE @NumFattForn + '%'")
        End If

        ' AND binds tighter than OR, so this reads as (type 3 AND supplier AND filters) OR (type
        ' 10 AND supplier AND filters). The same filter text is appended to both branches so both
        ' document types get identical restrictions. Rows are ordered by invoice date.
        Dim filtraSQL = "SELECT * FROM TabDocumenti WHERE (TipoDocumento = 3) AND IDAnagrafica = '" & intIDFornitore & "' " & Testo.ToString.Substring(0) & " OR (TipoDocumento = 10) AND IDAnagrafica = '" & intIDFornitore & "' " & Testo.ToString.Substring(0) & " ORDER BY DataFattFornitore "
        'Esegue la connessione al database e visualizza i dati in una DataGrid  
        Dim filtraCN = New SqlClient.SqlConnection(GetConnectionString)

        Dim filtraDC = New SqlClient.SqlDataAdapter(filtraSQL, filtraCN)
        ' This test must match the one that added @NumFattForn to the SQL text; otherwise the text
        ' and its parameters fall out of step.
        If Len2(txtNumFattForn.Text) <> 0 Then
            filtraDC.SelectCommand.Parameters.AddWithValue("@NumFattForn", Trim(txtNumFattForn.Text))
        End If
        Dim filtraDS = New DataSet

        filtraCN.Open()
        Try
            filtraDC.Fill(filtraDS, "TabDocumenti")
        Finally
            filtraCN.Close()
        End Try

        ' Only the designer's columns are shown; they bind through DataPropertyName to the columns
        ' the query returns.
        dgDoc.AutoGenerateColumns = False
        dgDoc.DataSource = filtraDS
        dgDoc.DataMember = "TabDocumenti"

        ' With no invoices there is no row to enter, so RowEnter cannot replace the old
        ' instalments and the grid is emptied here.
        If dgDoc.RowCount = 0 Then
            dgRatePagamenti.DataSource = Nothing
        End If


    End Sub


    Private Sub Form_StornaInFatture_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()

    End Sub

    ''' <summary>
    ''' Runs whenever a dgDoc row becomes current. It refreshes the summary boxes and the instalment
    ''' grid for that document.
    ''' </summary>
    Private Sub dgDoc_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgDoc.RowEnter

        If dgDoc.RowCount <> 0 Then

            ' Column 0 is the hidden IDDocumento column.
            Dim intIDDoc As Integer = dgDoc.Item(0, e.RowIndex).Value

            Dim dsDoc As DataSet = SQL_DSTabDocumenti(intIDDoc)
            Dim i As Integer = 0
            Dim cntRow1 As Integer = dsDoc.Tables(0).Rows.Count - 1

            Dim valNetto1 As Decimal
            ' If the dataset holds several rows, the last one's values win. With no rows,
            ' valNetto1 stays 0.
            For i = 0 To cntRow1
                txtDescrizioneDOc.Text = dsDoc.Tables(0).Rows(i)("DescrizioneDoc").ToString
                valNetto1 = dsDoc.Tables(0).Rows(i)("NettoAPagare")
                intIDTipoDocFattura = dsDoc.Tables(0).Rows(i)("TipoDocumento")
            Next
            txtImportoDoc.Text = FormatNumber(valNetto1, SQL_intNumDecTotDoc)

            Dim valTotSaldato As Decimal = SQL_SommaImportoSaldato(intIDDoc)
            ' Net 1,000.00 with 400.00 already paid gives a residual of 600.00.
            Dim valSaldoResid As Decimal = (valNetto1 - valTotSaldato)

            txtTotSaldato.Text = FormatNumber(valTotSaldato, SQL_intNumDecTotDoc)
            txtSaldoResiduo.Text = FormatNumber(valSaldoResid, SQL_intNumDecTotDoc)

            FiltraPagamenti(intIDDoc)
        End If

    End Sub
    Public Sub FiltraPagamenti(intIDDoc As Integer)

        ' The fragment starts with AND so that it can follow an existing condition. The document
        ' id is quoted as text.
        Dim TipoFLTR As String = "AND IDDocumento ='" & intIDDoc & "'"

        Dim dsDoc1 As DataSet = SQL_DSTabPagamenti(TipoFLTR, "IDPagamento")

        dgRatePagamenti.AutoGenerateColumns = False
        dgRatePagamenti.DataSource = dsDoc1
        ' DataMember must equal the table name that SQL_DSTabPagamenti fills.
        dgRatePagamenti.DataMember = "TabPagamenti"
    End Sub
    ''' <summary>
    ''' Returns at once on an empty grid, then asks for confirmation naming the document in
    ''' txtDescrizioneDOc.
    ''' </summary>
    Private Sub btnEseguiOperazione_Click(sender As Object, e As EventArgs)


        If dgDoc.RowCount = 0 Then
            Exit Sub
        End If

        Dim messaggio1 As New MessageBoxButtons
        messaggio1 = MessageBoxButtons.YesNo

        MessageBox.Show("Vuoi effettuare lo storno  della " & txtDescrizioneDOc.Text & " ?" & vbCrLf & " ", "Conferma Operazione" & My.Application.Info.Title, messaggio1, MessageBoxIcon.Question)


    End Sub

    ''' <summary>
    ''' Each option handler highlights its own button, enables only the input it uses (the year
    ''' combo for Per Anno, the date panel for Cerca per Date) and re-queries. Click arrives after
    ''' Checked has changed, so FIltraFatture sees the new option.
    ''' </summary>
    Private Sub opzMeseCorrente_Click(sender As Object, e As EventArgs) Handles opzMeseCorrente.Click

        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.FromArgb(44, 149, 207)
        opzMeseCorrente.ForeColor = Color.White
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Enabled = False

        FIltraFatture()

    End Sub

    Private Sub opzAdOggi_Click(sender As Object, e As EventArgs) Handles opzAdOggi.Click

        opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzAdOggi.ForeColor = Color.White
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Enabled = False

        FIltraFatture()

    End Sub

    Private Sub opzAnno_Click(sender As Object, e As EventArgs) Handles opzAnno.Click

        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.FromArgb(44, 149, 207)
        opzAnno.ForeColor = Color.White
        ' Per Anno is the only mode that enables the year combo.
        cmbAnno1.Enabled = True
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Enabled = False

        FIltraFatture()


    End Sub


    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click

        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Enabled = False
        opzDate.BackColor = Color.FromArgb(44, 149, 207)
        opzDate.ForeColor = Color.White
        ' Cerca per Date is the only mode that enables the date panel.
        panDateRicerca.Enabled = True

        FIltraFatture()

    End Sub

    Private Sub dteDataInizio_ValueChanged(sender As Object, e As EventArgs) Handles dteDataInizio.ValueChanged
        SelezionaRicercaDate()
    End Sub

    Private Sub dteDataFine_ValueChanged(sender As Object, e As EventArgs) Handles dteDataFine.ValueChanged
        SelezionaRicercaDate()
    End Sub

    ''' <summary>
    ''' Any change to a picker re-queries under whichever option is checked. The picked dates only
    ''' affect the results in date mode.
    ''' </summary>
    Public Sub SelezionaRicercaDate()
        DataInizio = CDate(dteDataInizio.Text)
        DataFine = CDate(dteDataFine.Text)
        If Not (DataInizio = Nothing And DataFine = Nothing) Then
            FIltraFatture()
        End If
    End Sub

    Private Sub lnkOggi1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkOggi1.LinkClicked

        ' Each assignment can raise ValueChanged and so run its own query.
        dteDataInizio.Value = System.DateTime.Now
        dteDataFine.Value = System.DateTime.Now
    End Sub

    Private Sub cmbAnno1_GotFocus(sender As Object, e As EventArgs) Handles cmbAnno1.GotFocus
        YellowColor(cmbAnno1)
    End Sub

    Private Sub cmbAnno1_LostFocus(sender As Object, e As EventArgs) Handles cmbAnno1.LostFocus
        WhiteColor(cmbAnno1)
    End Sub

    Private Sub cmbAnno1_TextChanged(sender As Object, e As EventArgs) Handles cmbAnno1.TextChanged
        ' Keeps the year box from staying empty by putting back the current year.
        If Len2(cmbAnno1.Text) = 0 Then
            cmbAnno1.Text = Year(DataNow)
        End If

    End Sub

    Private Sub cmbAnno1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbAnno1.KeyDown
        'tasto invio
        If e.KeyCode = 13 Then
            FIltraFatture()
        End If
    End Sub


    Private Sub cmbAnno1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAnno1.SelectedIndexChanged
        FIltraFatture()
    End Sub

    Private Sub txtNumFattForn_TextChanged(sender As Object, e As EventArgs) Handles txtNumFattForn.TextChanged
        ' Re-queries on every keystroke, so the list narrows as the number prefix is typed.
        FIltraFatture()
    End Sub

    Private Sub txtNumFattForn_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNumFattForn.KeyDown
        'tasto invio
        If e.KeyCode = 13 Then
            FIltraFatture()
        End If
    End Sub

    Private Sub txtNumFattForn_GotFocus(sender As Object, e As EventArgs) Handles txtNumFattForn.GotFocus
        YellowColor(txtNumFattForn)
    End Sub
    Private Sub txtNumFattForn_LostFocus(sender As Object, e As EventArgs) Handles txtNumFattForn.LostFocus
        WhiteColor(txtNumFattForn)
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()
    End Sub

    Private Sub btnAggiungiAlDoc_Click(sender As Object, e As EventArgs) Handles btnAggiungiAlDoc.Click

        If dgDoc.CurrentCell Is Nothing Then
            Exit Sub
        End If

        Dim numRigaDoc As Integer = dgDoc.CurrentCell.RowIndex

        ' Values are read by column name from the current row; IDTipoDoc is bound to the
        ' TipoDocumento field.
        Dim _IDDocumentoIncluso As Integer = dgDoc.Item("IDDocumento", numRigaDoc).Value
        Dim _NumFattFornitore As String = dgDoc.Item("NumFattFornitore", numRigaDoc).Value
        ' The implicit conversion to String formats the date with the current culture.
        Dim _DataFattFornitore As String = dgDoc.Item("DataFattFornitore", numRigaDoc).Value
        Dim _IDTipoDocIncluso As Integer = dgDoc.Item("IDTipoDoc", numRigaDoc).Value


        If MessageBox.Show("Procedere con lo storno della fattura Num. " & _NumFattFornitore & " del " & _DataFattFornitore, "Messaggio di conferma", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' DirectCast throws if the owner is another form type.
            Dim f As Form_RegNCreditoForn = DirectCast(Me.Owner, Form_RegNCreditoForn)

            ' Row _numRiga of dgDettagli receives the document id, its type and a readable
            ' reference.
            f.dgDettagli.Item("col_IDDocIncluso", _numRiga).Value = _IDDocumentoIncluso
            f.dgDettagli.Item("col_IDTipoDocIncluso", _numRiga).Value = _IDTipoDocIncluso
            ' For invoice number 125 the text reads "Fattura Fornitore n° 125 del " followed by
            ' the invoice date text.
            f.dgDettagli.Item("colRifFattura", _numRiga).Value = ("Fattura Fornitore n° " & _NumFattFornitore & " del " & _DataFattFornitore)

            Me.Close()
        End If

    End Sub


End Class
