''' <summary>
''' Shows the component movements of one assembled item (idassemblato) in dgMovimenti and opens the
''' serial/lot entry form for the selected row. A caller sets idassemblato, calls inizializza to
''' choose the mode, then calls FiltraRecordDaForm. FiltraRecord builds a filter string of AND
''' clauses from the text boxes and the period options, loads it through DSArticoliSerialiLotto,
''' binds the grid and keeps the dataset for printing. RowEnter copies the current row into fields,
''' which MOdificaInMovimento reads for both the double-click and the insert button. CellFormatting
''' marks lot and serial rows still missing data with placeholder text and colours.
''' </summary>
Public Class FormInsLottiSerialiArtAssembl
    ''' <summary>
    ''' Snapshot of the row last entered in dgMovimenti, filled by dgMovimenti_RowEnter and read by
    ''' MOdificaInMovimento. Before any row is entered these keep their defaults, so
    ''' MOdificaInMovimento does nothing.
    ''' </summary>
    Dim intIDart, IntIDtipologiaArt, intIDTipoDoc, intIDMagazzino As Integer, intIDMovimento As Integer
    Dim qta As Single
    ''' <summary>
    ''' Dataset from the last FiltraRecord run that reached binding. btnStampa_Click prints it, so a
    ''' refilter that throws leaves the earlier data in the printout.
    ''' </summary>
    Dim DSFiltraMovimentiProd As DataSet
    ''' <summary>
    ''' Assembled item that every query is restricted to; the caller must set it before any
    ''' filtering.
    ''' </summary>
    Public idassemblato As Integer
    ''' <summary>
    ''' Becomes True only in Load, so text changes made before the form loads do not run a query.
    ''' </summary>
    Dim bitAvviaFiltro As Boolean
    ''' <summary>
    ''' Mode set through inizializza or FiltraRecord. True requires one production code and item
    ''' types 2 and 3, and ignores the period options.
    ''' </summary>
    Dim bit_FiltraLottiSeriali As Boolean

    Dim strLottoSeriale As String
    Dim strDataScadenza As String
    Dim strDataProd As String
    Dim strTipoMovimento As String

    Private Sub FormInsLottiSerialiArtAssembl_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clearing the boxes raises TextChanged, and because bitAvviaFiltro is still True, each
        ' clear runs FiltraRecord again.
        pulisciText()
    End Sub

    Private Sub FormInsLottiSerialiArtAssembl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = VariabiliGlobali.IconaProgramma()
        bitAvviaFiltro = True

    End Sub

    ''' <summary>
    ''' Only stores the mode. Call it before FiltraRecordDaForm, which reuses the stored value.
    ''' </summary>
    Public Sub inizializza(bitVisTuttiIMovim As Boolean)

        bit_FiltraLottiSeriali = bitVisTuttiIMovim

    End Sub

    Public Sub FiltraRecordDaForm()
        FiltraRecord(bit_FiltraLottiSeriali)
    End Sub

    Public Sub pulisciText()
        txtCodProduzione.Text = Nothing
        txtLottoSeriale.Text = Nothing
    End Sub

    Private Sub dgMovimenti_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgMovimenti.RowEnter

        ' Cell text is converted implicitly into the Integer and Single fields. A null SerialeLotto
        ' gives an empty string; CellFormatting's placeholder is only displayed.
        intIDart = dgMovimenti.Item("IDArticolo", e.RowIndex).Value.ToString

        IntIDtipologiaArt = dgMovimenti.Item("IDTipologiaArticolo", e.RowIndex).Value.ToString

        intIDTipoDoc = dgMovimenti.Item("IDTipoDoc", e.RowIndex).Value.ToString
        intIDMagazzino = dgMovimenti.Item("IDMagazzino", e.RowIndex).Value.ToString
        qta = dgMovimenti.Item("Scaricato", e.RowIndex).Value.ToString
        intIDMovimento = dgMovimenti.Item("IDMovArticoli", e.RowIndex).Value.ToString
        strLottoSeriale = dgMovimenti.Item("SerialeLotto", e.RowIndex).Value.ToString
        strDataScadenza = dgMovimenti.Item("Scadenza", e.RowIndex).Value.ToString
        strTipoMovimento = dgMovimenti.Item("TipoMovimento", e.RowIndex).Value.ToString
        strDataProd = dgMovimenti.Item("DataProdLotto_", e.RowIndex).Value.ToString

    End Sub

    Private Sub dgMovimenti_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgMovimenti.CellDoubleClick
        MOdificaInMovimento()
    End Sub

    Public Sub MOdificaInMovimento()
        ' CARICO movements that already have a lot or serial are left unchanged. Otherwise only
        ' types 2 and 3, the rows CellFormatting prompts for, open the entry form with the stored
        ' row values.
        If strTipoMovimento = "CARICO" And Len2(strLottoSeriale) > 0 Then
            ' Non permette modifiche a registri di carico
        ElseIf IntIDtipologiaArt = 2 Or IntIDtipologiaArt = 3 Then
            AperturaForm.visCaricaSerialiLottoPerArticoli(Me, intIDart, IntIDtipologiaArt, intIDTipoDoc, intIDMagazzino, qta, intIDMovimento, idassemblato, bit_FiltraLottiSeriali, strLottoSeriale, strDataScadenza, strDataProd)
        End If
    End Sub

    Private Sub opzTutti_Click(sender As Object, e As EventArgs) Handles opzTutti.Click
        opzTutti.BackColor = Color.FromArgb(44, 149, 207)
        opzTutti.ForeColor = Color.White
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        lblDate.Visible = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        FiltraRecord(bit_FiltraLottiSeriali)
    End Sub

    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click
        opzTutti.BackColor = Color.Transparent
        opzTutti.ForeColor = Color.Black
        opzDate.BackColor = Color.FromArgb(44, 149, 207)
        opzDate.ForeColor = Color.White
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black

        ' The dialog sets DataInizio and DataFine. The label is shown in any case, but when both
        ' stay equal to Nothing no query runs and the grid keeps its previous rows.
        FiltraIntervalloDate.ShowDialog()
        lblDate.Visible = True
        lblDate.Text = "dal " & DataInizio & " al " & DataFine

        If DataInizio = Nothing And DataFine = Nothing Then Exit Sub
        FiltraRecord(bit_FiltraLottiSeriali)


    End Sub

    Private Sub opzGiornoCorr_Click(sender As Object, e As EventArgs) Handles opzGiornoCorr.Click
        opzTutti.BackColor = Color.Transparent
        opzTutti.ForeColor = Color.Black
        opzGiornoCorr.BackColor = Color.FromArgb(44, 149, 207)
        opzGiornoCorr.ForeColor = Color.White
        lblDate.Visible = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        FiltraRecord(bit_FiltraLottiSeriali)
    End Sub

    Public Sub FiltraRecord(bitFiltraLottiSeriali As Boolean)

        Try

            ' Storing the argument makes later option clicks and text changes rerun the same mode.
            bit_FiltraLottiSeriali = bitFiltraLottiSeriali


            Cursor = Cursors.WaitCursor
            Attendere.Show()

            ' Dichiaro la stringa di tipo DataSet
            Dim DS_Anagr As DataSet
            ' Dichiaro var di tipo StringBuilder
            Dim StringaSQL As New Text.StringBuilder
            Dim intGG, intMM, intYY As Integer
            Dim strFiltro As String

            ' Giorno corrente
            intGG = Convert.ToInt32(DataNow().Day)
            ' Mese corrente
            intMM = DataNow().Month
            ' Anno in corso
            intYY = DataNow().Year

            strFiltro = CStr(intYY) & "/" & CStr(intMM) & "/" & CStr(intGG)
            ' ====
            strFiltro = Convert.ToDateTime(Convert.ToString(strFiltro))

            ' SE DEVO MOSTRARE LA RICERCA DEL LOTTO ECC ESEGUO LA STRINGA FILTRO SOTTOSTANTE
            ' NEL CASO LA CONDIZIONE SIA VERA RESTITUISCE TUTTI I SERIALI TRANNE I CARICHI SENZA SERIALI IN TUTTA LA PRODUZIONE
            If bit_FiltraLottiSeriali Then
                ' The LIKE clause is written first so the next statement can copy it through
                ' StringaSQL.ToString() to the end of both OR branches. AND binds tighter than OR,
                ' so each branch needs its own copy. With lot AB, idassemblato 5 and code 12 the
                ' result is: AND SerialeLotto LIKE 'AB%' AND IDArtAssemblato = '5' AND
                ' CodProduzione = '12' AND (IDTipologiaArticolo = '2') AND SerialeLotto LIKE 'AB%'
                ' OR ... = '3') AND SerialeLotto LIKE 'AB%'.
                If Trim(txtLottoSeriale.Text) <> String.Empty Then
                    StringaSQL.Append("AND SerialeLotto LIKE '" & Replace(Trim(txtLottoSeriale.Text), "'", "''") & "%'")

                End If
                ' Convert.ToInt32 needs a numeric production code here. An empty box throws, the
                ' Catch only restores the cursor and closes Attendere, and the grid keeps its old
                ' rows. Leading zeros are dropped, so 012 is matched as '12'.
                StringaSQL.Append(" AND IDArtAssemblato = '" & idassemblato & "' AND CodProduzione = '" & Convert.ToInt32(txtCodProduzione.Text) & "' AND (IDTipologiaArticolo = '2') " & StringaSQL.ToString().Substring(0) &
                                    " OR  IDArtAssemblato = '" & idassemblato & "' AND CodProduzione = '" & Convert.ToInt32(txtCodProduzione.Text) & "' AND (IDTipologiaArticolo = '3') " & StringaSQL.ToString().Substring(0))

            Else

                ' Per prima cosa devo esser sicuro che sto prendendo il Cod.Produzione Specifico dell'Articolo 
                StringaSQL.Append(" AND IDArtAssemblato = '" & idassemblato & "'")

                If Trim(txtLottoSeriale.Text) <> String.Empty Then

                    StringaSQL.Append("AND SerialeLotto LIKE '" & Replace(Trim(txtLottoSeriale.Text), "'", "''") & "%'")

                End If

                ' Optional in this mode; when text is present, the same numeric conversion
                ' applies.
                If Trim(txtCodProduzione.Text) <> String.Empty Then

                    StringaSQL.Append("AND CodProduzione = '" & Convert.ToInt32(txtCodProduzione.Text) & "'")

                End If

                ' Today is matched by comparing the day, month and year parts of DataOperazione
                ' separately. With opzTutti checked neither date branch adds a clause, so every
                ' row for the item is returned.
                If opzGiornoCorr.Checked = True Then

                    StringaSQL.Append(" AND DATEPART(DAY, DataOperazione) = '" & intGG & "' AND DATEPART(MONTH, DataOperazione) = '" & intMM &
                                      "' AND DATEPART(YEAR, DataOperazione) = '" & intYY & "'")

                End If

                If opzDate.Checked = True Then

                    ' Both ends are inclusive and come from the values set by
                    ' FiltraIntervalloDate, formatted by FormattaDataISO.
                    StringaSQL.Append(" AND DataOperazione >= '" & FormattaDataISO(DataInizio) & "'" & " AND DataOperazione <= '" & FormattaDataISO(DataFine) & "'")

                End If

            End If

            ' Popolo la variabile Dataset con la query.
            DS_Anagr = DSArticoliSerialiLotto(StringaSQL.ToString().Substring(0))

            ' With auto-generation off, only the designer columns appear, each bound by its
            ' DataPropertyName.
            dgMovimenti.AutoGenerateColumns = False

            ' Assegno all'oggetto DataGridView il Dataset come origine dati.
            dgMovimenti.DataSource = DS_Anagr
            ' Selects the MovimentazioneArticoli table inside the returned dataset; the name must
            ' match a table that the dataset contains.
            dgMovimenti.DataMember = "MovimentazioneArticoli"

            DSFiltraMovimentiProd = DS_Anagr

            Cursor = Cursors.Default
            Attendere.Close()

        Catch ex As Exception
            ' Checks that Attendere is open before closing it, since the exception may come from
            ' any step.
            If VerificaFormAperto("Attendere") = True Then
                Cursor = Cursors.Default
                Attendere.Close()
            End If
        End Try

    End Sub

    Private Sub dgMovimenti_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgMovimenti.CellFormatting

        Dim RowView As DataGridViewRow
        Dim intCont As Integer
        Dim intIDTipArt As Integer

        intCont = e.RowIndex

        ' Header cells have RowIndex -1; they are only marked as formatted. This handler runs for
        ' every painted cell, so each data row's type is read again on each pass.
        If intCont >= 0 Then

            RowView = Me.dgMovimenti.Rows(intCont)

            intIDTipArt = Me.dgMovimenti.Item("IDTipologiaArticolo", intCont).Value.ToString

            If intIDTipArt = 3 Then

                RowView.DefaultCellStyle.BackColor = Color.WhiteSmoke
                ' Blocca la cella della scadenza (impossibile modificare)
                dgMovimenti.Rows(intCont).Cells(6).ReadOnly = True
                ' Se nella cella è ancora nullo inserisco sta stringa altrimenti lascio com'è
                If IsDBNull(dgMovimenti.Item(5, intCont).Value) Then

                    ' The placeholder is only displayed; the cell value stays null. Indices 5 and 6
                    ' are SerialeLotto and Scadenza in the designer's column order.
                    If e.ColumnIndex = 5 Then
                        e.Value = "(Inserire il Seriale)"
                        e.FormattingApplied = True
                    End If

                    dgMovimenti.Rows(intCont).Cells(5).Style.ForeColor = Color.Red
                    dgMovimenti.Rows(intCont).Cells(5).Style.BackColor = Color.LightYellow


                End If
            ElseIf intIDTipArt = 2 Then
                ' GESTIONE DEI LOTTI, SE NEL DATABASE è NULLO LO SPECIFICO
                RowView.DefaultCellStyle.BackColor = Color.WhiteSmoke
                If IsDBNull(dgMovimenti.Item(5, intCont).Value) Then
                    If e.ColumnIndex = 5 Then
                        e.Value = "(Inserire il Lotto\Data Scadenza)"
                        e.FormattingApplied = True
                    End If
                    dgMovimenti.Rows(intCont).Cells(5).Style.ForeColor = Color.Red
                    dgMovimenti.Rows(intCont).Cells(5).Style.BackColor = Color.LightYellow
                End If
                ' Scadenza stays empty and is only coloured, to prompt for the expiry.
                If IsDBNull(dgMovimenti.Item(6, intCont).Value) Then

                    dgMovimenti.Rows(intCont).Cells(6).Style.ForeColor = Color.Red
                    dgMovimenti.Rows(intCont).Cells(6).Style.BackColor = Color.LightYellow

                End If

            End If

        Else
            e.FormattingApplied = True
        End If

    End Sub

    Private Sub dgMovimenti_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgMovimenti.DataBindingComplete
    End Sub

    ''' <summary>
    ''' Having a handler, even an empty one, stops DataGridView from showing its default error
    ''' dialog for bad cell values.
    ''' </summary>
    Private Sub dgMovimenti_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles dgMovimenti.DataError
    End Sub

    Private Sub txtCodProduzione_GotFocus(sender As Object, e As EventArgs) Handles txtCodProduzione.GotFocus
        YellowColor(txtCodProduzione)
    End Sub

    Private Sub txtCodProduzione_LostFocus(sender As Object, e As EventArgs) Handles txtCodProduzione.LostFocus
        WhiteColor(txtCodProduzione)
    End Sub

    Private Sub txtLottoSeriale_GotFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.GotFocus
        YellowColor(txtLottoSeriale)
    End Sub

    Private Sub txtLottoSeriale_LostFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.LostFocus
        WhiteColor(txtLottoSeriale)
    End Sub

    Private Sub txtCodProduzione_TextChanged(sender As Object, e As EventArgs) Handles txtCodProduzione.TextChanged
        ' Once the form has loaded, every keystroke reruns the query.
        If bitAvviaFiltro = True Then
            FiltraRecord(bit_FiltraLottiSeriali)
        End If
    End Sub

    Private Sub txtLottoSeriale_TextChanged(sender As Object, e As EventArgs) Handles txtLottoSeriale.TextChanged
        If bitAvviaFiltro = True Then
            FiltraRecord(bit_FiltraLottiSeriali)
        End If
    End Sub


    Private Sub btnToolChiudi_Click(sender As Object, e As EventArgs) Handles btnToolChiudi.Click
        Me.Close()
    End Sub

    Private Sub btnToolOK_Click(sender As Object, e As EventArgs) Handles btnToolOK.Click
        MOdificaInMovimento()
    End Sub

    Private Sub btnStampa_Click(sender As Object, e As EventArgs) Handles btnStampa.Click

        ' An empty grid means nothing to print. Otherwise the kept DSFiltraMovimentiProd is
        ' printed, headed by the text SQL_RicavaDescrizArt returns for idassemblato.
        If dgMovimenti.RowCount = 0 Then Exit Sub

        Dim StampaMovimProd As New StampaMoviStampaMovProduzionementi
        Dim strCodArtPrincipale As String

        strCodArtPrincipale = SQL_RicavaDescrizArt(idassemblato)

        StampaMovimProd.StampaMovimentiArtProdotto(DSFiltraMovimentiProd, strCodArtPrincipale)
        StampaMovimProd.ShowDialog()


    End Sub
End Class
