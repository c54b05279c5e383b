Partial Public Class Form_Documenti
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the withholding-tax setup only when no row of dgDettagli has the withholding flag
    ''' set, and an empty grid counts as that case. If at least one row is flagged, nothing is
    ''' changed. It unchecks the option, hides the flag column, disables and empties the percentage
    ''' boxes, restores the default label and shows a zero withholding amount with
    ''' SQL_intNumDecTotDoc decimals.
    ''' </summary>
    Public Sub ImpostaRitAccTrue_False()
        Dim intContatoreRighe As Integer
        Dim intContRitAcc As Integer
        ' Scans every row: one flagged row is enough to keep the setup, so the counter only needs
        ' to be 0 or 1.
        Do Until intContatoreRighe = dgDettagli.RowCount
            If dgDettagli.Item(nCol_CalcRitAcconto, intContatoreRighe).Value = True Then
                intContRitAcc = 1
            End If
            intContatoreRighe = intContatoreRighe + 1
        Loop
        If intContRitAcc = 0 Then
            opzRitenutaAcconto.Checked = False
            dgDettagli.Columns(nCol_CalcRitAcconto).Visible = False
            opzRitenutaAcconto.BackColor = Color.Transparent
            txtPercRitAcconto.Enabled = False
            txtPercRitAcconto.Text = Nothing
            txtPercRitAccSuImp.Enabled = False
            txtPercRitAccSuImp.Text = Nothing
            lblRitAccontoSuImpon.Text = "Rit.Acconto (%) su Tot Impon."
            lblRitAccontoSuImpon.Enabled = False
            txtRitAccontoSuImp.Enabled = False
            lblNettoAPagare.Enabled = False
            txtNettoAPagare.Enabled = False
            txtRitAccontoSuImp.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        End If
    End Sub

    ''' <summary>
    ''' Limits typing in the "percentage of taxable amount" box to digits and editing keys, so that
    ''' the LostFocus and CalcolaRitAcconto conversions get a numeric string.
    ''' </summary>
    Private Sub txtPercRitAccSuImp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercRitAccSuImp.KeyPress
        Dim chiave As Short = Asc(e.KeyChar)
        ' Character codes below 48 ('0') are dropped except backspace (8), comma (44), period (46)
        ' and the Ctrl+C, Ctrl+V and Ctrl+X control codes (3, 22, 24). Everything above 57 ('9')
        ' is dropped as well. A dropped key has its code set to 0.
        If chiave < 48 And chiave <> 24 And chiave <> 8 And chiave <> 44 And chiave <> 46 And
            chiave <> 3 And chiave <> 22 Then
            chiave = 0
        ElseIf chiave > 57 Then
            chiave = 0
        End If
        ' A typed period is turned into a comma, so both keys give the same decimal separator.
        ' Example: typing "12.5" produces "12,5".
        If e.KeyChar = "." Then
            chiave = 44
        End If
        ' A second separator is refused: once the text contains a comma, any further comma or
        ' period becomes code 0.
        If chiave = 44 And txtPercRitAccSuImp.Text.IndexOf(",") >= 0 Then
            chiave = 0
        End If
        ' Paste (Ctrl+V) is only let through when the clipboard text is numeric. Other clipboard
        ' content turns the key into code 0.
        If chiave = 22 AndAlso Not IsNumeric(My.Computer.Clipboard.GetText) Then
            chiave = 0
        End If
        e.KeyChar = Chr(chiave)
    End Sub

    ''' <summary>
    ''' On leaving the box, the entry is normalised to a number with SQL_intNumDecTotDoc decimals.
    ''' An empty box becomes 0 formatted the same way, so later conversions never see an empty
    ''' string.
    ''' </summary>
    Private Sub txtPercRitAccSuImp_LostFocus(sender As Object, e As EventArgs) Handles txtPercRitAccSuImp.LostFocus
        WhiteColor(txtPercRitAccSuImp)
        Dim dcscnto As Single
        If Len2(txtPercRitAccSuImp.Text) = 0 Then
            dcscnto = 0
        Else
            Single.TryParse(txtPercRitAccSuImp.Text, dcscnto)
        End If
        txtPercRitAccSuImp.Text = FormatNumber(dcscnto, SQL_intNumDecTotDoc)
    End Sub

    ''' <summary>
    ''' Computes the withholding on the summed taxable amount of the flagged rows and derives the
    ''' net amount due from TotIvato. Nothing is recalculated while opzRitenutaAcconto is unchecked.
    ''' The result is written to txtRitAccontoSuImp, txtNettoAPagare and the descriptive label.
    ''' </summary>
    Public Sub CalcolaRitAcconto(TotImporto As Decimal, TotIvato As Decimal)
        '****Calcolo altro
        If opzRitenutaAcconto.Checked = True Then
            Dim Imponib As Decimal
            Imponib = 0
            Dim PercRitAcc As Decimal
            ' An empty withholding-rate box counts as 0%, so the withholding becomes 0 and the net
            ' amount equals TotIvato.
            If Len2(txtPercRitAcconto.Text) = 0 Then
                PercRitAcc = 0
            Else
                PercRitAcc = Convert.ToSingle(txtPercRitAcconto.Text)
            End If
            Dim contaRighe As Integer
            Do Until contaRighe = dgDettagli.RowCount
                ' Each row's taxable total is first rounded to SQL_intNumDecTotDoc decimals
                ' through FormatNumber, so the sum adds up the same values the user sees.
                Dim dblTotImponib As Decimal = FormatNumber(dgDettagli.Item(nCol_TotImponibile, contaRighe).Value, SQL_intNumDecTotDoc)
                If dgDettagli.Item(nCol_CalcRitAcconto, contaRighe).Value = True Then
                    Imponib = Imponib + dblTotImponib
                End If
                contaRighe = contaRighe + 1
            Loop
            Dim PercIncidSconto As Decimal
            ' The second percentage limits the share of the taxable amount that is subject to
            ' withholding. Empty means 0%, which also makes the withholding 0.
            If Len2(txtPercRitAccSuImp.Text) = 0 Then
                PercIncidSconto = 0
            Else
                PercIncidSconto = Convert.ToDecimal(txtPercRitAccSuImp.Text)
            End If
            ' Example: flagged rows totalling 1000, 50% subject to withholding and a 20% rate give
            ' 1000 × 0.50 × 0.20 = 100. With TotIvato at 1220, the net amount due is then 1120.
            Dim RitAcc As Decimal = (Imponib * (PercIncidSconto / 100)) * (PercRitAcc / 100)
            txtRitAccontoSuImp.Text = FormatNumber(RitAcc, SQL_intNumDecTotDoc)
            Dim NettAPag As Decimal = TotIvato - RitAcc
            txtNettoAPagare.Text = FormatNumber(NettAPag, SQL_intNumDecTotDoc)
            Dim strConvertita As String = Convert.ToString(FormatNumber(Imponib, SQL_intNumDecTotDoc))
            ' The two-line label repeats the rate, the share and the formatted taxable base, for
            ' example "Rit.Acconto (20%)" and "sul 50 % di 1000,00" when SQL_intNumDecTotDoc is 2
            ' and the system uses a comma as decimal separator.
            Dim testo As String = "Rit.Acconto (" & txtPercRitAcconto.Text & "%)" & vbNewLine &
                "sul " & PercIncidSconto & " % di " & strConvertita
            lblRitAccontoSuImpon.Text = testo
        End If
    End Sub

    ''' <summary>
    ''' Shows dgDettagli.RowCount in the row-count label. The RowsAdded and RowsRemoved handlers
    ''' below call it, so the count follows every change to the grid.
    ''' </summary>
    Public Sub TotRigheInDatagrid()
        lblNumRighe.Text = "N.voci: " & dgDettagli.RowCount
    End Sub

    Private Sub dgDettagli_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles dgDettagli.RowsAdded
        TotRigheInDatagrid()
    End Sub

    Private Sub dgDettagli_RowsRemoved(sender As Object, e As DataGridViewRowsRemovedEventArgs) Handles dgDettagli.RowsRemoved
        TotRigheInDatagrid()
    End Sub

    ''' <summary>
    ''' Detaches the agent from the document. The ID is set to 0 rather than left empty, and the
    ''' other handlers read either "0" or an empty ID as "no agent selected". The commission amount
    ''' is zeroed, all three method buttons are shown unselected and the fixed-commission column is
    ''' hidden. Commissions are then cleared from the detail rows.
    ''' </summary>
    Private Sub lnk_AnnllaAgente_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnk_AnnllaAgente.LinkClicked
        txtAgenteInModifica.Text = Nothing
        txtIDAgente.Text = Nothing
        txtIDAgente.Text = 0
        txtAgenteInModifica.Text = Nothing
        txtProvviggione.Text = FormatNumber(0, SQL_intNumDecTotDoc)
        txtTipoCalcoloProvv.Text = ""
        txtVisTipoCalcoloProvv.Text = ""
        txtTipoCalcoloProvv.Clear()
        txtCodCategProvv.Text = Nothing
        txtDescrCategProvv.Text = Nothing
        btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
        btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
        btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse
        dgDettagli.Columns("col_ProvvigioneFissa").Visible = False
        PulisciCampiAgente()
        AzzeraProvvigInDatagrid()
    End Sub

    ''' <summary>
    ''' Lets the user pick a new agent through the name-search form. That form reports its choice
    ''' through the shared intElementoSel, so the field is reset to 0 first, and a value still at 0
    ''' after the dialog means nothing was chosen.
    ''' </summary>
    Private Sub btnAgente_Click(sender As Object, e As EventArgs) Handles btnAgente.Click
        Try
            intElementoSel = 0
            ' The current name and ID are kept so they can be put back when the user cancels or
            ' refuses the change.
            Dim strAgente As String : strAgente = Trim(txtAgenteInModifica.Text)
            Dim intIDAgente As Integer
            If Len2(txtIDAgente.Text) = 0 Then
                intIDAgente = 0
            Else
                intIDAgente = txtIDAgente.Text
            End If
            Dim f As New Form_RicercaNominativi
            f.Visualizza(Me, 0, 3)
            f.ShowDialog()
            f.Dispose()
            ' Nothing for an Integer is 0, so both tests check the same thing: no selection was
            ' made.
            If intElementoSel = 0 Or intElementoSel = Nothing Then
                txtAgenteInModifica.Text = strAgente
            Else
                ' With no detail rows there is nothing to recalculate, so the agent loads without
                ' asking. Otherwise the user must confirm, because the row commissions will be
                ' recalculated.
                If dgDettagli.RowCount = 0 Then
                    CaricaDatiAgente(intElementoSel)
                Else
                    Dim ris As Integer
                    ris = MessageBox.Show("E' stato cambiato l'Agente attivo" & vbNewLine &
                                 "Verranno ricalcolate le provvigioni in riga" & vbNewLine &
                                 "Continuare? ", My.Application.Info.Title, MessageBoxButtons.YesNo,
                                 MessageBoxIcon.Question)
                    If ris = DialogResult.Yes Then
                        AzzeraProvvigInDatagrid()
                        PulisciCampiAgente()
                        CaricaDatiAgente(intElementoSel)
                    Else
                        txtAgenteInModifica.Text = strAgente
                        txtIDAgente.Text = intIDAgente
                        Exit Sub
                    End If
                End If
                ' _PROVV_IMPOST_IN_TABELLA is set before CalcolaProvvigioni so the recalculation
                ' runs with this flag raised after an agent change.
                _PROVV_IMPOST_IN_TABELLA = True
                CalcolaProvvigioni()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the commission value and the fixed-commission value to zero on every detail row, except
    ''' rows whose ncol_IDTipologiaArt value is 99, which keep their values. The fixed value is
    ''' stored as a string with 2 decimals, not with SQL_intNumDecTotDoc.
    ''' </summary>
    Public Sub AzzeraProvvigInDatagrid()
        ' On an empty grid there is nothing to reset. The loop below would also end at once, since
        ' both counts are 0.
        If dgDettagli.RowCount = 0 Then Exit Sub
        Dim contaDatagrid As Integer
        Do Until contaDatagrid = dgDettagli.RowCount
            If CInt(dgDettagli.Item(ncol_IDTipologiaArt, contaDatagrid).Value) <> 99 Then
                dgDettagli.Item(nCol_Provv, contaDatagrid).Value = 0  '******Imposta provvigione
                dgDettagli.Item(ncol_ProvvigioneFissa, contaDatagrid).Value = FormatNumber(0, 2)
            End If
            contaDatagrid = contaDatagrid + 1
        Loop
    End Sub

    ''' <summary>
    ''' Restores the commission state saved for document intIDDoc: the settled flag, the settlement
    ''' date, the calculation method and its detail (category or fixed percentage). Each row read
    ''' overwrites the same controls, so when several rows match, the last one decides.
    ''' </summary>
    Public Sub TipoCalcoloProvvigionePerIDDocumento(intIDDoc As Integer)
        Dim strSQLprovv As String = "SELECT * FROM ElencoProvvigioni " & " WHERE IDDoc = " & intIDDoc & ""
        Dim ds2 As DataSet = cl._DataSet(strSQLprovv, "ElencoProvvigioni")
        Dim intRec As Integer
        For intRec = 0 To ds2.Tables(0).Rows.Count - 1
            Dim blnProvLiquid As Boolean = DbBoolean(ds2.Tables(0).Rows(intRec).Item("ProvvLiquidata"))
            Dim dteDataLiquid As Date? = ToNullableDate((ds2.Tables(0).Rows(intRec).Item("DataLiquidazione")))
            opzLiquidata.Checked = blnProvLiquid
            ' Without a settlement date, only the text box is cleared. The date picker keeps
            ' whatever value it already had.
            If dteDataLiquid.HasValue Then
                dteDataLiquidazione.Value = dteDataLiquid.Value.Date
                txtDataLiquidazione.Text = DataPerDescrizione(dteDataLiquid.Value.Date)
            Else
                txtDataLiquidazione.Clear()
            End If
            Dim strTipoCalc As String
            If ds2.Tables(0).Rows(intRec).Item("TipoCalcolo") Is DBNull.Value Then
                strTipoCalc = ""
            Else
                strTipoCalc = ds2.Tables(0).Rows(intRec).Item("TipoCalcolo")
            End If
            txtTipoCalcoloProvv.Text = Trim(strTipoCalc)
            ' The Select compares the value as read, while the text box gets the trimmed copy.
            ' There is no Case Else here, so an unrecognised method leaves the button images as
            ' they were.
            Select Case strTipoCalc
                Case "CategorieProvv"
                    btnSelProvvPerCateg.BackgroundImage = My.Resources.img_select1
                    btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
                    btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse
                    txtVisTipoCalcoloProvv.Text = "Calcolo Provvigioni per Categoria"
                    txtTipoCalcoloProvv.Text = "CategorieProvv"
                    If ds2.Tables(0).Rows(intRec).Item("CodCategProvv") Is DBNull.Value Then
                        txtCodCategProvv.Text = Nothing
                    Else
                        txtCodCategProvv.Text = ds2.Tables(0).Rows(intRec).Item("CodCategProvv")
                    End If
                    '****Descrizione Categoria
                    txtDescrCategProvv.Text = cl.sqlScalar_str("SELECT DescrizioneCategProvv FROM TabCategoriaProvvigione WHERE CodCategProvv = '" & Replace(Trim(txtCodCategProvv.Text), "'", "''") & "'")
                ' For the fixed method, the percentage comes from the document's own
                ' PercProvvSuInteroDoc field, not from the agent's master data. A null value shows
                ' as 0.
                Case "ProvvFissaAgente"
                    btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
                    btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_select1
                    btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse
                    txtVisTipoCalcoloProvv.Text = "Calcola Provvigione Fissa su Intero Documento"
                    txtTipoCalcoloProvv.Text = "ProvvFissaAgente"
                    If ds2.Tables(0).Rows(intRec).Item("PercProvvSuInteroDoc") Is DBNull.Value Then
                        txtProvviggione.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                    Else
                        txtProvviggione.Text = FormatNumber(ds2.Tables(0).Rows(intRec).Item("PercProvvSuInteroDoc"), SQL_intNumDecTotDoc)
                    End If
                ' The per-article method only marks its button and leaves the description box
                ' empty.
                Case "ProvvPerArticolo"
                    btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
                    btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
                    btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_select1
                    txtVisTipoCalcoloProvv.Text = ""
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Fills the agent fields from the ANAGRAFICA record with this ID: ID, name, calculation method
    ''' and the method's detail. It mirrors TipoCalcoloProvvigionePerIDDocumento, but reads the
    ''' agent's defaults instead of the document's saved values.
    ''' </summary>
    Public Sub CaricaDatiAgente(intIDAgente As Integer)
        Dim strAgent As String = "SELECT * FROM ANAGRAFICA " &
                          " WHERE IDAnagrafica = " & intIDAgente & "" &
                                " ORDER BY DescrizioneNominativo"
        Dim ds As DataSet = cl._DataSet(strAgent, "ANAGRAFICA")
        Dim rec As Integer
        For rec = 0 To ds.Tables(0).Rows.Count - 1
            txtIDAgente.Text = ds.Tables(0).Rows(rec).Item("IDAnagrafica")
            txtAgenteInModifica.Text = ds.Tables(0).Rows(rec).Item("DescrizioneNominativo")
            Dim strTipoCalc As String
            If ds.Tables(0).Rows(rec).Item("TipoCalcoloProvv") Is DBNull.Value Then
                strTipoCalc = ""
            Else
                strTipoCalc = ds.Tables(0).Rows(rec).Item("TipoCalcoloProvv")
            End If
            txtTipoCalcoloProvv.Text = Trim(strTipoCalc)
            ' Unlike the document loader, every method here sets both the hidden code and the
            ' visible description. Any unrecognised or empty method unselects all three buttons.
            Select Case strTipoCalc
                Case "CategorieProvv"
                    btnSelProvvPerCateg.BackgroundImage = My.Resources.img_select1
                    btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
                    btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse
                    txtVisTipoCalcoloProvv.Text = "Calcolo Provvigioni per Categoria"
                    txtTipoCalcoloProvv.Text = "CategorieProvv"
                    ' The category description is looked up by code. Single quotes in the code are
                    ' doubled so they stay inside the SQL string literal.
                    If ds.Tables(0).Rows(rec).Item("CodCategProvv") Is DBNull.Value Then
                        txtCodCategProvv.Text = Nothing
                    Else
                        txtCodCategProvv.Text = ds.Tables(0).Rows(rec).Item("CodCategProvv")
                    End If
                    '****Descrizione Categoria
                    txtDescrCategProvv.Text = cl.sqlScalar_str("SELECT DescrizioneCategProvv FROM TabCategoriaProvvigione WHERE CodCategProvv = '" & Replace(Trim(txtCodCategProvv.Text), "'", "''") & "'")
                Case "ProvvFissaAgente"
                    btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
                    btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_select1
                    btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse
                    txtVisTipoCalcoloProvv.Text = "Calcola Provvigione Fissa su Intero Documento"
                    txtTipoCalcoloProvv.Text = "ProvvFissaAgente"
                    ' For the fixed method, the agent's Provvigione field supplies the percentage
                    ' shown in txtProvviggione. A null value shows as 0.
                    If ds.Tables(0).Rows(rec).Item("Provvigione") Is DBNull.Value Then
                        txtProvviggione.Text = FormatNumber(0, SQL_intNumDecTotDoc)
                    Else
                        txtProvviggione.Text = FormatNumber(ds.Tables(0).Rows(rec).Item("Provvigione"), SQL_intNumDecTotDoc)
                    End If
                Case "ProvvPerArticolo"
                    btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
                    btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
                    btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_select1
                    txtVisTipoCalcoloProvv.Text = "Calcola Provvigione Impostata per Articolo"
                    txtTipoCalcoloProvv.Text = "ProvvPerArticolo"
                Case Else
                    btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
                    btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
                    btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse
                    txtVisTipoCalcoloProvv.Text = ""
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Opens the agent's per-article settings as a modal dialog. An empty ID or "0" means no agent
    ''' is selected and only shows a warning.
    ''' </summary>
    Private Sub btnArticoliAgente_Click(sender As Object, e As EventArgs) Handles btnArticoliAgente.Click
        If Len2(txtIDAgente.Text) = 0 Or txtIDAgente.Text = "0" Then
            MessageBoxAutoClose.Show("Nessun Agente selezionato", "Attenzione")
            Exit Sub
        End If
        Dim intIDAgente As Integer = txtIDAgente.Text
        Dim nuovo As New FrmArticoliAgente With {.Owner = Me, .intIDAgente = intIDAgente}
        nuovo.ShowDialog()
        nuovo.Dispose()
    End Sub

    ''' <summary>
    ''' Reapplies the selected calculation method to the rows, with _PROVV_IMPOST_IN_TABELLA raised
    ''' just as after an agent change.
    ''' </summary>
    Private Sub btnApplicaTipologia_Click(sender As Object, e As EventArgs) Handles btnApplicaTipologia.Click
        _PROVV_IMPOST_IN_TABELLA = True
        CalcolaProvvigioni()
    End Sub

    ''' <summary>
    ''' Opens the commission conditions for the agent's category and recalculates commissions once
    ''' the dialog closes. Both an agent and a category code are required, and each missing one
    ''' shows its own warning.
    ''' </summary>
    Private Sub btnApriDettCondizioni_Click(sender As Object, e As EventArgs) Handles btnApriDettCondizioni.Click
        If Len2(txtIDAgente.Text) = 0 Or txtIDAgente.Text = "0" Then
            MessageBoxAutoClose.Show("Nessun Agente selezionato", "Attenzione")
            Exit Sub
        End If
        Dim intIDAgente As Integer = txtIDAgente.Text
        If Len2(txtCodCategProvv.Text) <> 0 Then
            Dim strCategProvv As String = Trim(txtCodCategProvv.Text)
            Dim nuovo As New FrmDettCondizioni With {
             .Owner = Me,
             .intIDAgente = txtIDAgente.Text,
             .formChiamante = Me.Name,
             .strCategProvv = strCategProvv,
             .strDescrizioneCateg = Trim(txtDescrCategProvv.Text)
            }
            nuovo.ShowDialog()
            nuovo.Dispose()
            CalcolaProvvigioni()
        Else
            MessageBoxAutoClose.Show("Nessuna Categoria Associata" & vbNewLine &
                                     "Selezionare e associare prima una categoria all'agente",
                                     "Attenzione")
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a commission category for the current agent. The category dialog hides
    ''' its conditions column here and returns the chosen ID through intElementoSel.
    ''' </summary>
    Private Sub btnCategProvv_Click(sender As Object, e As EventArgs) Handles btnCategProvv.Click
        If Len2(txtIDAgente.Text) = 0 Or txtIDAgente.Text = "0" Then
            MessageBoxAutoClose.Show("Nessun Agente selezionato", "Attenzione")
            Exit Sub
        End If
        Dim intIDAgente As Integer = txtIDAgente.Text
        Dim nuovo As New DlgCategProvvigioni With {
            .Owner = Me
            }
        nuovo.dgGrid.Columns("col_Condizioni").Visible = False
        nuovo.ShowDialog()
        nuovo.Dispose()
        ' Nothing for an Integer is 0, so this condition is true whenever intElementoSel is
        ' non-zero.
        If intElementoSel <> 0 Or intElementoSel <> Nothing Then
            Dim ds As New DataSet
            ' Loads the chosen category by ID and copies its trimmed code and description. Null
            ' fields clear the matching box.
            ds = cl._DataSet("SELECT * FROM TabCategoriaProvvigione WHERE IDCategProvv = " & intElementoSel & "", "TabCategoriaProvvigione")
            Dim rec As Integer
            For rec = 0 To ds.Tables(0).Rows.Count - 1
                If ds.Tables(0).Rows(rec).Item("CodCategProvv") Is DBNull.Value Then
                    txtCodCategProvv.Text = Nothing
                Else
                    txtCodCategProvv.Text = Trim(ds.Tables(0).Rows(rec).Item("CodCategProvv"))
                End If
                If ds.Tables(0).Rows(rec).Item("DescrizioneCategProvv") Is DBNull.Value Then
                    txtDescrCategProvv.Text = Nothing
                Else
                    txtDescrCategProvv.Text = Trim(ds.Tables(0).Rows(rec).Item("DescrizioneCategProvv"))
                End If
            Next
            ' Row commissions are zeroed before the recalculation, so rows that the new category
            ' does not cover do not keep old values.
            AzzeraProvvigInDatagrid()
            CalcolaProvvigioni()
        End If
    End Sub

    ''' <summary>
    ''' Switches the calculation method to "by category". Clicking the method already active does
    ''' nothing, and no agent means only a warning. The fixed percentage is reset to 0 because it
    ''' does not apply to this method.
    ''' </summary>
    Private Sub btnSelProvvPerCateg_Click(sender As Object, e As EventArgs) Handles btnSelProvvPerCateg.Click
        If Len2(txtIDAgente.Text) = 0 Or txtIDAgente.Text = "0" Then
            MessageBoxAutoClose.Show("Nessun Agente selezionato", "Attenzione")
            Exit Sub
        End If
        Dim intIDAgente As Integer = txtIDAgente.Text
        If txtTipoCalcoloProvv.Text <> "CategorieProvv" Then
            btnSelProvvPerCateg.BackgroundImage = My.Resources.img_select1
            btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
            btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse
            txtProvviggione.Text = FormatNumber(0, SQL_intNumDecTotDoc)
            txtTipoCalcoloProvv.Text = "CategorieProvv"
            txtVisTipoCalcoloProvv.Text = "Calcolo Provvigioni per Categoria"
            ' Cambia_e_AggiornaTipoCalcolo runs after txtTipoCalcoloProvv holds the new code, so
            ' it sees the new method.
            Cambia_e_AggiornaTipoCalcolo()
        End If
    End Sub

    ''' <summary>
    ''' Switches to "fixed on the whole document". Unlike the other two switches, txtProvviggione is
    ''' left unchanged, so the percentage already shown stays in use.
    ''' </summary>
    Private Sub btnSelCalcProvvFissa_Click(sender As Object, e As EventArgs) Handles btnSelCalcProvvFissa.Click
        If Len2(txtIDAgente.Text) = 0 Or txtIDAgente.Text = "0" Then
            MessageBoxAutoClose.Show("Nessun Agente selezionato", "Attenzione")
            Exit Sub
        End If
        Dim intIDAgente As Integer = txtIDAgente.Text
        If txtTipoCalcoloProvv.Text <> "ProvvFissaAgente" Then
            btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
            btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_select1
            btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_SelectFalse
            txtTipoCalcoloProvv.Text = "ProvvFissaAgente"
            txtVisTipoCalcoloProvv.Text = "Calcola Provvigione Fissa su Intero Documento"
            Cambia_e_AggiornaTipoCalcolo()
        End If
    End Sub

    ''' <summary>
    ''' Switches to "per article". As in the category switch, the fixed percentage is reset to 0
    ''' before Cambia_e_AggiornaTipoCalcolo applies the change.
    ''' </summary>
    Private Sub btnSelCalcProvvSuArt_Click(sender As Object, e As EventArgs) Handles btnSelCalcProvvSuArt.Click
        If Len2(txtIDAgente.Text) = 0 Or txtIDAgente.Text = "0" Then
            MessageBoxAutoClose.Show("Nessun Agente selezionato", "Attenzione")
            Exit Sub
        End If
        Dim intIDAgente As Integer = txtIDAgente.Text
        If txtTipoCalcoloProvv.Text <> "ProvvPerArticolo" Then
            btnSelProvvPerCateg.BackgroundImage = My.Resources.img_SelectFalse
            btnSelCalcProvvFissa.BackgroundImage = My.Resources.img_SelectFalse
            btnSelCalcProvvSuArt.BackgroundImage = My.Resources.img_select1
            txtProvviggione.Text = FormatNumber(0, SQL_intNumDecTotDoc)
            txtTipoCalcoloProvv.Text = "ProvvPerArticolo"
            txtVisTipoCalcoloProvv.Text = "Calcola Provvigione Impostata per Articolo"
            Cambia_e_AggiornaTipoCalcolo()
        End If
    End Sub
End Class
