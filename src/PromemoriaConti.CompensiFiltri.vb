Partial Public Class PromemoriaConti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs after any cell edit but acts only on the fee column: it turns the typed text into a
    ''' Decimal, reformats the cell and stores the amount with an UPDATE through cl.UpdateSql.
    ''' </summary>
    Private Sub dgCompensi_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCompensi.CellEndEdit
        ' With no rows CurrentRow is Nothing, so the lines below would throw.
        If dgCompensi.RowCount = 0 Then
            Exit Sub
        End If

        Dim dg_Riga As Integer
        dg_Riga = dgCompensi.CurrentRow.Index
        Dim dg_cell As DataGridViewCell
        dg_cell = Me.dgCompensi.CurrentCell
        Dim dg_colIndex As Integer
        dg_colIndex = dg_cell.ColumnIndex

        Dim dblImportoReale As Decimal
        Dim strUpdate As String
        Dim strImportoReale As String

        ' Compares the edited cell's column index with the fee column's index, so edits in other
        ' columns are ignored.
        If dgCompensi.Rows(dg_Riga).Cells("col_ImportoCompenso").ColumnIndex = dg_colIndex Then
            If IsDBNull(dgCompensi.Item("col_ImportoCompenso", dg_Riga).Value) Then
                dblImportoReale = 0.0
            Else
                ' CDec parses with the current culture, so dots are turned into commas first for a
                ' comma-decimal setting; for example "12.5" becomes "12,5" and then 12.5.
                dg_cell.Value = dg_cell.Value.ToString.Replace(".", ",")
                ' The key filter lets a lone comma or minus through as a partial entry; CDec would
                ' throw on these, so they count as 0.
                If dg_cell.Value.ToString = "," Or dg_cell.Value.ToString = "-" Then
                    dblImportoReale = 0.0
                Else
                    dblImportoReale = CDec(dgCompensi.Item("col_ImportoCompenso", dg_Riga).Value)
                End If
            End If

            ' Convert.ToString also follows the culture, so the comma is turned back into a dot to
            ' give SQL a literal such as "12.5" for the value 12.5.
            strImportoReale = Convert.ToString(dblImportoReale)
            strImportoReale = strImportoReale.ToString.Replace(",", ".")
            ' FormatNumber shows SQL_intNumDecPrz decimals; with 2, the value 12.5 displays as
            ' "12,50" on a comma-decimal system.
            dgCompensi.Item("col_ImportoCompenso", dg_Riga).Value = FormatNumber(dblImportoReale, SQL_intNumDecPrz)
            strUpdate = "UPDATE TabDocumenti_Dettaglio SET [ImportoCompenso] = '" & strImportoReale & "' WHERE IDRiga ='" & intIDRiga & "'"
            cl.UpdateSql(strUpdate, DB_connessione.GetConnectionString())
        End If
    End Sub

    ''' <summary>
    ''' Because a handler is attached, the grid shows no default error dialog for data errors, and
    ''' the handler does nothing with them.
    ''' </summary>
    Private Sub dgCompensi_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgCompensi.DataError

    End Sub

    ''' <summary>
    ''' Attaches the numeric key filter to the editing TextBox, but only when the current cell is in
    ''' col_TotAcquistato or col_TotSaldato, found by name through FnumCol, or in col_ImportoCompenso;
    ''' DirectCast throws if the editing control is not a TextBox.
    ''' </summary>
    Private Sub dgCompensi_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgCompensi.EditingControlShowing
        Dim colIndex As Integer

        colIndex = dgCompensi.CurrentCell.ColumnIndex
        Dim intColTanaImpON As Integer
        Dim intColTanaImpNO As Integer
        intColTanaImpON = FnumCol(dgCompensi, "col_TotAcquistato")
        intColTanaImpNO = FnumCol(dgCompensi, "col_TotSaldato")
        If colIndex = intColTanaImpON Or colIndex = intColTanaImpNO Or colIndex = dgCompensi.Columns("col_ImportoCompenso").Index Then
            AddHandler DirectCast(e.Control, TextBox).KeyPress, AddressOf TextBox1_KeyPress
        End If

    End Sub

    ''' <summary>
    ''' Filters key presses in the grid's editing TextBox: it keeps digits, backspace, code 24,
    ''' comma, minus and period, maps period to comma, allows one comma and one minus, and turns
    ''' every rejected key into Chr(0).
    ''' </summary>
    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim tb As TextBox = CType(sender, TextBox)

        ' Adds TextBox_KeyPress to the same TextBox, so that handler also receives later key
        ' presses.
        RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress
        AddHandler tb.KeyPress, AddressOf TextBox_KeyPress
        'MEMORIZZA LO STATUS di ogni carattere premuto, compresi lettere, cifre, tab, delete, backspace ecc.
        Dim iKeyAscii As Short = Asc(e.KeyChar)
        ' Asc gives ASCII codes: 48 to 57 are the digits, 8 is backspace, 44 is comma, 45 is minus
        ' and 46 is period; for example 'a' (97) is above 57 and becomes 0, while '5' (53) passes.
        If iKeyAscii < 48 And iKeyAscii <> 24 And iKeyAscii <> 8 And iKeyAscii <> 44 And iKeyAscii <> 45 And iKeyAscii <> 46 Then
            iKeyAscii = 0
        ElseIf iKeyAscii > 57 Then
            iKeyAscii = 0
        End If
        ' A period becomes a comma, matching the comma decimal that CellEndEdit expects.
        If e.KeyChar = "." Then
            iKeyAscii = 44
        End If

        ' With "12,5" already in the box, another comma becomes 0 and is not accepted.
        If iKeyAscii = 44 And tb.Text.IndexOf(",") >= 0 Then iKeyAscii = 0

        ' A second minus is refused, but the position of the first minus is not checked.
        If iKeyAscii = 45 And tb.Text.IndexOf("-") >= 0 Then iKeyAscii = 0
        e.KeyChar = Chr(iKeyAscii)

        ' Removes this handler after it has run once on this TextBox.
        RemoveHandler tb.KeyPress, AddressOf TextBox1_KeyPress
    End Sub


    ''' <summary>
    ''' Loads the fee rows: detail lines with IDTipoDocumento '2', IDTipologiaArticolo 5 and a
    ''' non-zero supplier, joined to their document for its date and description, optionally limited
    ''' to the supplier in txtIDForn and ordered by document date; then it refreshes the totals for
    ''' the same supplier.
    ''' </summary>
    Public Sub AggiornaDatagridCompensi()
        Dim strWHERE As Text.StringBuilder = New Text.StringBuilder()
        Dim strSQL As String

        Dim intIDFornitore As Integer
        Dim strTipoOrdine As String

        strTipoOrdine = "Order by TabDocumenti.DataDocumento"

        ' An empty txtIDForn gives 0, meaning no supplier condition; non-numeric text would make
        ' Convert.ToInt32 throw.
        If Len2(txtIDForn.Text) = 0 Then
            intIDFornitore = 0
        Else
            intIDFornitore = Convert.ToInt32(txtIDForn.Text)
        End If

        If intIDFornitore <> 0 Then
            strWHERE.Append(" AND (TabDocumenti_Dettaglio.IdFornitoreRiferimento ='" & intIDFornitore & "')")
        End If


        strSQL = "SELECT TabDocumenti_Dettaglio.IDRiga, TabDocumenti_Dettaglio.IDDocumento, TabDocumenti_Dettaglio.IDTipoDocumento, " & _
        "TabDocumenti_Dettaglio.Descrizione, TabDocumenti_Dettaglio.IDTipologiaArticolo, TabDocumenti_Dettaglio.IdFornitoreRiferimento, " & _
        "TabDocumenti_Dettaglio.NomeFornitoreRiferimento, TabDocumenti_Dettaglio.ImportoCompenso, TabDocumenti_Dettaglio.CompensoServizioSaldato, " & _
        "TabDocumenti.DataDocumento, TabDocumenti.DescrizioneDoc FROM TabDocumenti_Dettaglio INNER JOIN " & _
        "TabDocumenti ON TabDocumenti_Dettaglio.IDDocumento = TabDocumenti.IDDocumento " & _
        "WHERE (TabDocumenti_Dettaglio.IDTipoDocumento = '2') " & _
        "AND (TabDocumenti_Dettaglio.IdFornitoreRiferimento <> '0') " & _
        " AND (TabDocumenti_Dettaglio.IDTipologiaArticolo = 5) " & _
        strWHERE.ToString.Substring(0) & " " & strTipoOrdine

        Dim ds As New DataSet
        ds = cl._DataSet(strSQL, "TabDocumenti_Dettaglio")
        ' The grid keeps only its designer columns, which must have DataPropertyName set to field
        ' names of this SELECT.
        dgCompensi.AutoGenerateColumns = False

        dgCompensi.DataSource = ds
        ' The DataMember must match the table name given to cl._DataSet above, or the grid shows
        ' nothing.
        dgCompensi.DataMember = "TabDocumenti_Dettaglio"
        ' Totals are recomputed on every reload with the same supplier ID used by the grid.
        Call TotaliCOmpensi(intIDFornitore)

    End Sub


    ''' <summary>
    ''' Shows three totals: the sum of all fees, the sum of paid fees (CompensoServizioSaldato = 1),
    ''' and their difference as the amount still owed.
    ''' </summary>
    Public Sub TotaliCOmpensi(ByVal intIDAnagrForn As Integer)
        Dim strNomeFornitore As String
        Dim strSQL As String
        Dim strWHERE As Text.StringBuilder = New Text.StringBuilder()
        Dim dblTOtCompensi As Decimal
        Dim dblCompSaldati As Decimal
        ' HAVING may only use grouped columns, so a chosen supplier adds IdFornitoreRiferimento to
        ' the GROUP BY; for ID 7 the query ends "GROUP BY IDTipologiaArticolo, IDTipoDocumento ,
        ' IdFornitoreRiferimento HAVING ... AND (IdFornitoreRiferimento = '7')". When
        ' strNomeFornitore is Nothing, it joins the text as an empty string.
        If intIDAnagrForn <> 0 Then
            strWHERE.Append(" AND (IdFornitoreRiferimento = '" & intIDAnagrForn & "')")
            strNomeFornitore = ", IdFornitoreRiferimento "
        Else
            strNomeFornitore = Nothing
        End If

        ' Unlike the grid query, this one has no join to TabDocumenti and no
        ' IdFornitoreRiferimento <> '0' condition.
        strSQL = "SELECT SUM(ImportoCompenso) AS [Tot importo] FROM TabDocumenti_Dettaglio " & _
        "GROUP BY IDTipologiaArticolo, IDTipoDocumento " & strNomeFornitore & "HAVING (TabDocumenti_Dettaglio.IDTipoDocumento = '2') " & _
        "AND (IDTipologiaArticolo = 5) " & strWHERE.ToString.Substring(0) & " "

        dblTOtCompensi = cl._sqlScalar_dbl(strSQL)

        lblTotCompensi.Text = String.Format("{0:N2}", dblTOtCompensi)

        Dim strSQLSaldato As String
        ' CompensoServizioSaldato is added to the grouping so HAVING can keep only the group where
        ' it equals 1.
        strSQLSaldato = "SELECT SUM(ImportoCompenso) AS [Tot importo] FROM TabDocumenti_Dettaglio " & _
        "GROUP BY IDTipologiaArticolo, CompensoServizioSaldato, IDTipoDocumento " & strNomeFornitore & "HAVING (TabDocumenti_Dettaglio.IDTipoDocumento = '2') " & _
        "AND (IDTipologiaArticolo = 5) AND (CompensoServizioSaldato = 1) " & strWHERE.ToString.Substring(0) & " "

        dblCompSaldati = cl._sqlScalar_dbl(strSQLSaldato)

        lblTotCompSaldati.Text = String.Format("{0:N2}", dblCompSaldati)

        ' With total 1500 and paid 1000, the residual label shows 500 in N2 format, using the
        ' current culture's separators.
        lblTotCompSaldoResiduo.Text = String.Format("{0:N2}", dblTOtCompensi - dblCompSaldati)

    End Sub


    ''' <summary>
    ''' Opens frmNuovaNota as a modal dialog owned by this form, pre-setting the contact only when
    ''' one is selected.
    ''' </summary>
    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Dim ff As New frmNuovaNota
        ff.Owner = Me
        If intIDAnagrafica <> 0 Then
            ff.intIDANagrafica = intIDAnagrafica
        End If

        ff.ShowDialog()
        ff.Dispose()

    End Sub


    ''' <summary>
    ''' dlgAnagrafica is placed at the screen coordinates of a search TextBox, so it is closed
    ''' whenever this form moves.
    ''' </summary>
    Private Sub PromemoriaConti_Move(sender As Object, e As EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgAnagrafica") Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If
    End Sub

    ''' <summary>
    ''' Opens the contact list and, if an entry was picked, filters the reminder grid by it; the
    ''' pick arrives through the shared intElementoSel.
    ''' </summary>
    Private Sub btnApriNominativi_Click(sender As Object, e As EventArgs) Handles btnApriNominativi.Click
        Try
            ' Reset first, so a 0 read after the call means nothing was chosen.
            intElementoSel = 0
            visElencoNominativiPerDoc(Me, 0, intIDTipoContatto)
            Dim strNominativoSel As String = Trim(Me.txtCercaXNominativo.Text)
            ' Nothing chosen: the typed text is kept, and blank text is stored as Nothing.
            If intElementoSel = 0 Or intElementoSel = 0 Then

                If Len2(strNominativoSel) = 0 Then
                    Me.txtCercaXNominativo.Text = Nothing
                Else
                    Me.txtCercaXNominativo.Text = strNominativoSel
                End If

            Else
                ' The chosen ID is stored in the field and the TextBox, its name is looked up in
                ' ANAGRAFICA, and the grid is refreshed.
                intIDAnagrafica = intElementoSel
                txtIDAnagrafica.Text = intIDAnagrafica
                strNominativoSel = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intIDAnagrafica & "'")
                Me.txtCercaXNominativo.Text = Trim(strNominativoSel)

                AggiornaDatagrid()
            End If
        Catch exc As Exception
            MsgBox(exc.Message)

        End Try
    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicerca(Nothing)
    End Sub

    ''' <summary>
    ''' Allows only one dlgAnagrafica at a time and clears the previous pick before showing it.
    ''' </summary>
    Public Sub ApriDLgRicerca(ByVal strCarattere As String)
        If VerificaFormAperto("dlgAnagrafica") Then
            Exit Sub
        End If
        intElementoSel = 0

        VisualizzaFormDlgAnagrafica(strCarattere)

    End Sub

    ''' <summary>
    ''' Shows dlgAnagrafica without blocking, placed at txtCercaXNominativo's coordinates, as wide
    ''' as that TextBox and 300 high, with the typed character preloaded and the caret after it so
    ''' typing continues there.
    ''' </summary>
    Public Sub VisualizzaFormDlgAnagrafica(ByVal strCarattere As String)
        Dim ff As New dlgAnagrafica()
        ff.txtCercaXRagSociale.Text = strCarattere & ""
        ff.txtCercaXRagSociale.SelectionStart = ff.txtCercaXRagSociale.Text.Length
        Dim strLocationX As String
        Dim strLocationY As String

        strLocationX = Recuperacoordinate_Oggetto(txtCercaXNominativo, "X")
        strLocationY = Recuperacoordinate_Oggetto(txtCercaXNominativo, "Y")

        Dim intLarGrigliaNominat As Integer
        intLarGrigliaNominat = txtCercaXNominativo.Width

        ff.ClientSize = New System.Drawing.Size(intLarGrigliaNominat, 300)

        ff.Owner = Me

        ' The coordinates are strings and are converted to Integer implicitly for the Point.
        ff.Location = New Point(strLocationX, strLocationY)
        ff.dgElencoNominativi.Visible = True
        ff.Visualizza(Me, 0, intIDTipoContatto, "Rag Sociale")
        ff.Show()
    End Sub


    ''' <summary>
    ''' Any key except backspace and space opens the search seeded with that character; e.Handled is
    ''' not set, so the character still reaches the TextBox.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCercaXNominativo.KeyPress
        If e.KeyChar <> Chr(8) Then
            If e.KeyChar <> Chr(Keys.Space) Then
                ApriDLgRicerca(e.KeyChar)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Backspace clears the whole contact filter rather than one character; the grid is refreshed
    ''' before intIDTipoContatto is reset, so that refresh runs with the previous type.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXNominativo.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtCercaXNominativo.Text = Nothing
                txtIDAnagrafica.Text = Nothing
                intIDAnagrafica = 0
                AggiornaDatagrid()
                If opzClienti.Checked = True Then
                    intIDTipoContatto = 1

                ElseIf opzFornitori.Checked = True Then
                    intIDTipoContatto = 2


                End If

        End Select
    End Sub

    Private Sub txtCercaXNominativo_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.GotFocus
        YellowColor(txtCercaXNominativo)

    End Sub

    Private Sub txtCercaXNominativo_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.LostFocus
        WhiteColor(txtCercaXNominativo)
    End Sub

    ''' <summary>
    ''' Shows the four action buttons on the reminder tab and hides them on the fee tab, reloading
    ''' the fees every time that tab header is clicked.
    ''' </summary>
    Private Sub TabSchede_Click(sender As Object, e As EventArgs) Handles TabSchede.Click

        Dim strNomeTAb As String
        strNomeTAb = TabSchede.SelectedTab.Name

        Select Case strNomeTAb

            Case "TabInsPromemoria"
                btnNuovo.Visible = True
                btnExport.Visible = True
                btnAnteprimaStampa.Visible = True
                btnElimina.Visible = True
            Case "TabGestioneCompnesi"
                AggiornaDatagridCompensi()
                btnNuovo.Visible = False
                btnExport.Visible = False
                btnAnteprimaStampa.Visible = False
                btnElimina.Visible = False

        End Select
    End Sub

    ''' <summary>
    ''' The three residual options act as one group: each highlights itself, resets the other two to
    ''' transparent and black, and refreshes the grid.
    ''' </summary>
    Private Sub opzResiduoMaggDiZero_Click(sender As Object, e As EventArgs) Handles opzResiduoMaggDiZero.Click
        opzResiduoMaggDiZero.BackColor = Color.FromArgb(44, 149, 207)
        opzResiduoMaggDiZero.ForeColor = Color.White
        opzResiduoUgualeAZero.BackColor = Color.Transparent
        opzResiduoUgualeAZero.ForeColor = Color.Black
        opzAnnullaFiltroResiduo.BackColor = Color.Transparent
        opzAnnullaFiltroResiduo.ForeColor = Color.Black

        AggiornaDatagrid()
    End Sub

    Private Sub opzResiduoUgualeAZero_Click(sender As Object, e As EventArgs) Handles opzResiduoUgualeAZero.Click

        opzResiduoUgualeAZero.BackColor = Color.FromArgb(44, 149, 207)
        opzResiduoUgualeAZero.ForeColor = Color.White
        opzResiduoMaggDiZero.BackColor = Color.Transparent
        opzResiduoMaggDiZero.ForeColor = Color.Black
        opzAnnullaFiltroResiduo.BackColor = Color.Transparent
        opzAnnullaFiltroResiduo.ForeColor = Color.Black

        AggiornaDatagrid()
    End Sub

    Private Sub opzSaldateENonSaldate_Click(sender As Object, e As EventArgs) Handles opzAnnullaFiltroResiduo.Click

        opzAnnullaFiltroResiduo.BackColor = Color.FromArgb(44, 149, 207)
        opzAnnullaFiltroResiduo.ForeColor = Color.White
        opzResiduoMaggDiZero.BackColor = Color.Transparent
        opzResiduoMaggDiZero.ForeColor = Color.Black
        opzResiduoUgualeAZero.BackColor = Color.Transparent
        opzResiduoUgualeAZero.ForeColor = Color.Black

        AggiornaDatagrid()
    End Sub

    Private Sub cmbOrdinaPer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOrdinaPer.SelectedIndexChanged
        AggiornaDatagrid()
    End Sub

    ''' <summary>
    ''' Does the same as backspace in txtCercaXNominativo: clears the contact, refreshes, then
    ''' resets the contact type.
    ''' </summary>
    Private Sub lnk_AnnullaFIltro_Click(sender As Object, e As EventArgs) Handles lnk_AnnullaFIltro.Click
        txtCercaXNominativo.Text = Nothing
        txtIDAnagrafica.Text = Nothing
        intIDAnagrafica = 0
        AggiornaDatagrid()
        If opzClienti.Checked = True Then
            intIDTipoContatto = 1

        ElseIf opzFornitori.Checked = True Then
            intIDTipoContatto = 2
        End If

    End Sub

    ''' <summary>
    ''' Same flow as btnApriNominativi_Click, but with contact type fixed at 2, the supplier
    ''' TextBoxes, and a refresh of the fee grid instead of the reminder grid.
    ''' </summary>
    Private Sub btnApriFornitori_Click(sender As Object, e As EventArgs) Handles btnApriFornitori.Click
        Try
            intElementoSel = 0
            visElencoNominativiPerDoc(Me, 0, 2)
            Dim strNominativoSel As String = Trim(Me.txtCercaPerFornitore.Text)
            If intElementoSel = 0 Or intElementoSel = 0 Then

                If Len2(strNominativoSel) = 0 Then
                    Me.txtCercaPerFornitore.Text = Nothing
                Else
                    Me.txtCercaPerFornitore.Text = strNominativoSel
                End If

            Else
                txtIDForn.Text = intElementoSel
                strNominativoSel = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intElementoSel & "'")
                Me.txtCercaPerFornitore.Text = Trim(strNominativoSel)
                Call AggiornaDatagridCompensi()
            End If
        Catch exc As Exception
            MsgBox(exc.Message)

        End Try
    End Sub

    Private Sub btnApriDlgAnagraficaForn_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagraficaForn.Click
        ApriDLgRicercaFornitore(Nothing)
    End Sub

    ''' <summary>
    ''' Same guard as ApriDLgRicerca, but it opens the supplier variant of the dialog.
    ''' </summary>
    Public Sub ApriDLgRicercaFornitore(ByVal strCarattere As String)
        If VerificaFormAperto("dlgAnagrafica") Then
            Exit Sub
        End If
        intElementoSel = 0

        VisualizzaFormDlgAnagraficaForn(strCarattere)

    End Sub

    ''' <summary>
    ''' Builds the dialog like VisualizzaFormDlgAnagrafica but anchors it to txtCercaPerFornitore,
    ''' fixes contact type 2 and sets FornitoreCompensiInPromemoria, which only this method sets.
    ''' </summary>
    Public Sub VisualizzaFormDlgAnagraficaForn(ByVal strCarattere As String)
        Dim ff As New dlgAnagrafica()
        ff.txtCercaXRagSociale.Text = strCarattere & ""
        ff.txtCercaXRagSociale.SelectionStart = ff.txtCercaXRagSociale.Text.Length
        Dim strLocationX As String
        Dim strLocationY As String

        strLocationX = Recuperacoordinate_Oggetto(txtCercaPerFornitore, "X")
        strLocationY = Recuperacoordinate_Oggetto(txtCercaPerFornitore, "Y")

        Dim intLarGrigliaNominat As Integer
        intLarGrigliaNominat = txtCercaPerFornitore.Width

        ff.ClientSize = New System.Drawing.Size(intLarGrigliaNominat, 300)

        ff.Owner = Me

        ff.Location = New Point(strLocationX, strLocationY)
        ff.FornitoreCompensiInPromemoria = True
        ff.dgElencoNominativi.Visible = True
        ff.Visualizza(Me, 0, 2, "Rag Sociale")
        ff.Show()
    End Sub

    ''' <summary>
    ''' Clearing both supplier TextBoxes makes AggiornaDatagridCompensi read ID 0 and show all
    ''' suppliers.
    ''' </summary>
    Private Sub lnk_AnnullaFIltroFornitori_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_AnnullaFIltroFornitori.LinkClicked
        txtCercaPerFornitore.Text = Nothing
        txtIDForn.Text = Nothing
        Call AggiornaDatagridCompensi()
    End Sub

    Private Sub txtCercaPerFornitore_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaPerFornitore.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtCercaPerFornitore.Text = Nothing
                txtIDForn.Text = Nothing
                AggiornaDatagridCompensi()

        End Select
    End Sub

    ''' <summary>
    ''' Calls VisualizzaFormDlgAnagraficaForn directly rather than through ApriDLgRicercaFornitore,
    ''' so the open-dialog check and the intElementoSel reset are not applied here.
    ''' </summary>
    Private Sub txtCercaPerFornitore_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCercaPerFornitore.KeyPress
        If e.KeyChar <> Chr(8) Then
            If e.KeyChar <> Chr(Keys.Space) Then
                VisualizzaFormDlgAnagraficaForn(e.KeyChar)
            End If
        End If
    End Sub

#Region " FILTRO DI RICERCA PER PERIODO DI TEMPO "

    ''' <summary>
    ''' Each period option highlights itself, resets the others and sets the panel to 110 high; only
    ''' opzDate sets 160.
    ''' </summary>
    Private Sub opzGiornoCorr_Click(sender As Object, e As EventArgs) Handles opzGiornoCorr.Click

        panPeriodo.Size = New Size(290, 110)

        opzGiornoCorr.BackColor = Color.FromArgb(44, 149, 207)
        opzGiornoCorr.ForeColor = Color.White
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black

        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Visible = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        AggiornaDatagrid()
    End Sub

    Private Sub opzMeseCorrente_Click(sender As Object, e As EventArgs) Handles opzMeseCorrente.Click

        panPeriodo.Size = New Size(290, 110)
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.FromArgb(44, 149, 207)
        opzMeseCorrente.ForeColor = Color.White
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Visible = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        AggiornaDatagrid()
    End Sub

    Private Sub opzAdOggi_Click(sender As Object, e As EventArgs) Handles opzAdOggi.Click

        panPeriodo.Size = New Size(290, 110)
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAdOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzAdOggi.ForeColor = Color.White
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Visible = False
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        AggiornaDatagrid()
    End Sub

    ''' <summary>
    ''' Same as the other period options, but it also shows cmbAnno1 to pick the year.
    ''' </summary>
    Private Sub opzAnno_Click(sender As Object, e As EventArgs) Handles opzAnno.Click


        panPeriodo.Size = New Size(290, 110)
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black

        opzAnno.BackColor = Color.FromArgb(44, 149, 207)
        opzAnno.ForeColor = Color.White

        cmbAnno1.Visible = True

        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        AggiornaDatagrid()
    End Sub

    ''' <summary>
    ''' Does not refresh the grid; it moves focus to the start date, and a refresh follows when
    ''' either date picker changes.
    ''' </summary>
    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click
        panPeriodo.Size = New Size(290, 160)
        opzGiornoCorr.BackColor = Color.Transparent
        opzGiornoCorr.ForeColor = Color.Black
        opzMeseCorrente.BackColor = Color.Transparent
        opzMeseCorrente.ForeColor = Color.Black
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black
        opzAnno.BackColor = Color.Transparent
        opzAnno.ForeColor = Color.Black
        cmbAnno1.Visible = False
        opzDate.BackColor = Color.FromArgb(44, 149, 207)
        opzDate.ForeColor = Color.White

        dteDataInizio.Focus()
    End Sub

    Private Sub dteDataInizio_ValueChanged(sender As Object, e As EventArgs) Handles dteDataInizio.ValueChanged
        SelezionaRicercaDate()
    End Sub

    Private Sub dteDataFine_ValueChanged(sender As Object, e As EventArgs) Handles dteDataFine.ValueChanged
        SelezionaRicercaDate()
    End Sub

    ''' <summary>
    ''' Copies both pickers' text into DataInizio and DataFine, which are declared outside this
    ''' form, and refreshes unless both are Nothing.
    ''' </summary>
    Public Sub SelezionaRicercaDate()

        DataInizio = dteDataInizio.Text
        DataFine = dteDataFine.Text
        If DataInizio = Nothing And DataFine = Nothing Then
            Exit Sub
        End If
        AggiornaDatagrid()

    End Sub
    Private Sub cmbAnno1_GotFocus(sender As Object, e As EventArgs) Handles cmbAnno1.GotFocus
        YellowColor(cmbAnno1)
    End Sub

    Private Sub cmbAnno1_LostFocus(sender As Object, e As EventArgs) Handles cmbAnno1.LostFocus
        WhiteColor(cmbAnno1)
    End Sub

    ''' <summary>
    ''' Enter refreshes after a year is typed rather than picked from the list.
    ''' </summary>
    Private Sub cmbAnno1_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbAnno1.KeyDown
        If e.KeyCode = Keys.Enter Then
            AggiornaDatagrid()
        End If
    End Sub

    Private Sub cmbAnno1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAnno1.SelectedIndexChanged
        AggiornaDatagrid()
    End Sub

    ''' <summary>
    ''' Both date-kind options share this handler and only trigger a refresh.
    ''' </summary>
    Private Sub opzDataRegistraz_Click(sender As Object, e As EventArgs) Handles opzDataNotifica.Click, opzDataRegistraz.Click
        AggiornaDatagrid()
    End Sub

#End Region

End Class
