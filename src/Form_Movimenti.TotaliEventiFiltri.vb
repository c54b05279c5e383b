Imports System.Data.SqlClient
Partial Public Class Form_Movimenti
    Inherits System.Windows.Forms.Form


#Region "FILTRI"
#Region "SOMMA QUANTITA E ORE NEL DATAGRID ALLO SCORRERE  DEL MOUSE"
    ''' <summary>
    ''' Totals the rows of the first table of DSFiltraMovimenti into the summary labels. Each row is
    ''' bucketed by its TipologiaConto and then by TipoMovimento. Only the exact strings "CARICO"
    ''' and "SCARICO" count, and any other account type or movement adds nothing. Example: a
    ''' "Costo"/"CARICO" row with Caricato 10, ImportoTotale 100 and ImportoTotIvato 122, plus a
    ''' "Ricavo"/"SCARICO" row with Scaricato 4 and ImportoTotale 60, gives a load/unload difference
    ''' of 6 and a net purchase-minus-sales difference of 40.
    ''' </summary>
    Public Sub SommaTotali(ByVal DSFiltraMovimenti As DataSet)

        ' Quantity accumulators for purchase and sale movements. Transfers and adjustments are
        ' kept apart in their own sums, so they never affect SommaCarico, SommaScarico or the
        ' difference shown from them.
        Dim SommaCarico As Decimal
        Dim SommaScarico As Decimal
        Dim SommaSpostamento_Carico As Decimal
        Dim SommaSpostamento_Scarico As Decimal

        Dim SommaScarico_RettificaQta As Decimal
        Dim SommaCarico_RettificaQta As Decimal

        ' Net and VAT-inclusive amounts are both accumulated on every pass. The VAT option only
        ' chooses which pair is displayed, so toggling it needs no second loop.
        Dim SommaImportoTotAcquisti As Decimal
        Dim SommaImportoTotVendite As Decimal
        Dim SommaImportoTotAcquistiIvato As Decimal
        Dim SommaImportoTotVenditeIvato As Decimal
        Dim strCausale As String
        Dim strTipoConto As String

        For y = 0 To DSFiltraMovimenti.Tables(0).Rows.Count - 1
            strTipoConto = DSFiltraMovimenti.Tables(0).Rows(y).Item("TipologiaConto").ToString
            strCausale = DSFiltraMovimenti.Tables(0).Rows(y).Item("TipoMovimento").ToString

            Select Case strTipoConto
                ' For "Costo" both a load and an unload go to the purchase totals. Only the
                ' quantity bucket (Caricato or Scaricato) depends on the movement direction.
                Case "Costo"
                    If strCausale = "CARICO" Then
                        SommaCarico = SommaCarico + DSFiltraMovimenti.Tables(0).Rows(y).Item("Caricato")
                        SommaImportoTotAcquisti = SommaImportoTotAcquisti + DSFiltraMovimenti.Tables(0).Rows(y).Item("ImportoTotale")
                        SommaImportoTotAcquistiIvato = SommaImportoTotAcquistiIvato + DSFiltraMovimenti.Tables(0).Rows(y).Item("ImportoTotIvato")
                    ElseIf strCausale = "SCARICO" Then
                        SommaScarico = SommaScarico + DSFiltraMovimenti.Tables(0).Rows(y).Item("Scaricato")
                        SommaImportoTotAcquisti = SommaImportoTotAcquisti + DSFiltraMovimenti.Tables(0).Rows(y).Item("ImportoTotale")
                        SommaImportoTotAcquistiIvato = SommaImportoTotAcquistiIvato + DSFiltraMovimenti.Tables(0).Rows(y).Item("ImportoTotIvato")
                    End If
                ' "Ricavo" is the mirror of "Costo": both directions add to the sales totals.
                Case "Ricavo"
                    If strCausale = "SCARICO" Then
                        SommaScarico = SommaScarico + DSFiltraMovimenti.Tables(0).Rows(y).Item("Scaricato")
                        SommaImportoTotVendite = SommaImportoTotVendite + DSFiltraMovimenti.Tables(0).Rows(y).Item("ImportoTotale")
                        SommaImportoTotVenditeIvato = SommaImportoTotVenditeIvato + DSFiltraMovimenti.Tables(0).Rows(y).Item("ImportoTotIvato")
                    ElseIf strCausale = "CARICO" Then
                        SommaCarico = SommaCarico + DSFiltraMovimenti.Tables(0).Rows(y).Item("Caricato")
                        SommaImportoTotVendite = SommaImportoTotVendite + DSFiltraMovimenti.Tables(0).Rows(y).Item("ImportoTotale")
                        SommaImportoTotVenditeIvato = SommaImportoTotVenditeIvato + DSFiltraMovimenti.Tables(0).Rows(y).Item("ImportoTotIvato")
                    End If
                ' For "Attività" the direction chooses the amount bucket: an unload counts as a
                ' sale and a load counts as a purchase.
                Case "Attività"
                    If strCausale = "SCARICO" Then
                        SommaScarico = SommaScarico + DSFiltraMovimenti.Tables(0).Rows(y).Item("Scaricato")
                        SommaImportoTotVendite = SommaImportoTotVendite + DSFiltraMovimenti.Tables(0).Rows(y).Item("ImportoTotale")
                        SommaImportoTotVenditeIvato = SommaImportoTotVenditeIvato + DSFiltraMovimenti.Tables(0).Rows(y).Item("ImportoTotIvato")
                    ElseIf strCausale = "CARICO" Then
                        SommaCarico = SommaCarico + DSFiltraMovimenti.Tables(0).Rows(y).Item("Caricato")
                        SommaImportoTotAcquisti = SommaImportoTotAcquisti + DSFiltraMovimenti.Tables(0).Rows(y).Item("ImportoTotale")
                        SommaImportoTotAcquistiIvato = SommaImportoTotAcquistiIvato + DSFiltraMovimenti.Tables(0).Rows(y).Item("ImportoTotIvato")
                    End If
                ' "Passività" is the reverse of "Attività": an unload counts as a purchase and a
                ' load counts as a sale.
                Case "Passività"
                    If strCausale = "SCARICO" Then
                        SommaScarico = SommaScarico + DSFiltraMovimenti.Tables(0).Rows(y).Item("Scaricato")
                        SommaImportoTotAcquisti = SommaImportoTotAcquisti + DSFiltraMovimenti.Tables(0).Rows(y).Item("ImportoTotale")
                        SommaImportoTotAcquistiIvato = SommaImportoTotAcquistiIvato + DSFiltraMovimenti.Tables(0).Rows(y).Item("ImportoTotIvato")
                    ElseIf strCausale = "CARICO" Then
                        SommaCarico = SommaCarico + DSFiltraMovimenti.Tables(0).Rows(y).Item("Caricato")
                        SommaImportoTotVendite = SommaImportoTotVendite + DSFiltraMovimenti.Tables(0).Rows(y).Item("ImportoTotale")
                        SommaImportoTotVenditeIvato = SommaImportoTotVenditeIvato + DSFiltraMovimenti.Tables(0).Rows(y).Item("ImportoTotIvato")
                    End If
                ' Transfers add only quantities, in their own load and unload sums. Their amounts
                ' are never added to purchases or sales.
                Case "Spostamento Merce"
                    If strCausale = "CARICO" Then
                        SommaSpostamento_Carico = SommaSpostamento_Carico + DSFiltraMovimenti.Tables(0).Rows(y).Item("Caricato")
                    ElseIf strCausale = "SCARICO" Then
                        SommaSpostamento_Scarico = SommaSpostamento_Scarico + DSFiltraMovimenti.Tables(0).Rows(y).Item("Scaricato")

                    End If
                ' Quantity adjustments are kept in separate sums and carry no amount, like
                ' transfers.
                Case "Rettifica quantità"
                    If strCausale = "SCARICO" Then
                        SommaScarico_RettificaQta = SommaScarico_RettificaQta + DSFiltraMovimenti.Tables(0).Rows(y).Item("Scaricato")

                    ElseIf strCausale = "CARICO" Then
                        SommaCarico_RettificaQta = SommaCarico_RettificaQta + DSFiltraMovimenti.Tables(0).Rows(y).Item("Caricato")

                    End If
            End Select
        Next y
        ' The net quantity difference uses only the purchase and sale buckets. Transfer and
        ' adjustment quantities are left out even though they are shown on their own labels below.
        Me.lblDiffCarico_Scarico.Text = FormatNumber(SommaCarico - SommaScarico, SQL_intNumDecQta, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

        ' Every quantity label is formatted with SQL_intNumDecQta decimals. The
        ' TriState.UseDefault arguments leave the leading zero, negative parentheses and digit
        ' grouping to the regional settings.
        Me.lblQtaCaricataAcquistata.Text = FormatNumber(SommaCarico, SQL_intNumDecQta, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Me.lblQtaCaricataPerSpostamento.Text = FormatNumber(SommaSpostamento_Carico, SQL_intNumDecQta, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Me.lblQtaScaricataVenduta.Text = FormatNumber(SommaScarico, SQL_intNumDecQta, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Me.lblQtaScaricataPerSpostamento.Text = FormatNumber(SommaSpostamento_Scarico, SQL_intNumDecQta, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Me.lblQtaCaricataPerRettifica.Text = FormatNumber(SommaCarico_RettificaQta, SQL_intNumDecQta, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Me.lblQtaScaricataPerRettifica.Text = FormatNumber(SommaScarico_RettificaQta, SQL_intNumDecQta, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)


        ' The option's current state picks net or VAT-inclusive figures. The purchase-minus-sales
        ' difference is computed from the same pair that is displayed, so the three amount labels
        ' always agree with one another.
        If opzInsPrzIvato.Checked = False Then
            Me.lblTotaleVenduto.Text = Format(SommaImportoTotVendite, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
            Me.lblTotaleCosto.Text = Format(SommaImportoTotAcquisti, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
            Me.lblDiffAcq_Vend.Text = Format(SommaImportoTotAcquisti - SommaImportoTotVendite, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        Else
            Me.lblTotaleVenduto.Text = Format(SommaImportoTotVenditeIvato, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
            Me.lblTotaleCosto.Text = Format(SommaImportoTotAcquistiIvato, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
            Me.lblDiffAcq_Vend.Text = Format(SommaImportoTotAcquistiIvato - SommaImportoTotVenditeIvato, RicavaFormattazioneNumeri(SQL_intNumDecTotDoc, _TipoValuta))
        End If
    End Sub

#End Region
#Region "CODICEARTICOLO"
    ''' <summary>
    ''' Each keystroke stops and restarts filtroTimer, which resets its countdown. Fast typing
    ''' therefore keeps postponing the tick, unlike the barcode box, which refilters on every
    ''' change.
    ''' </summary>
    Private Sub txtCodArticolo_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtCodArticolo.TextChanged
        ' bitAvviaFiltro gates every automatic refilter in this form. While it is False, controls
        ' can be changed without running FiltraRecord once per change.
        If bitAvviaFiltro = True Then
            filtroTimer.Stop()
            filtroTimer.Start()
        End If
    End Sub

#End Region
#Region "BARCODE"
    ''' <summary>
    ''' The barcode box refilters immediately on each change, with no timer delay.
    ''' </summary>
    Private Sub txtBarcode_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtBarcode.TextChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub
#End Region
#Region "DESCRIZIONE ARTICOLO"
    ''' <summary>
    ''' The description box is debounced through the same filtroTimer as the item code box.
    ''' </summary>
    Private Sub txtDescrizione_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtDescrizione.TextChanged
        If bitAvviaFiltro = True Then
            filtroTimer.Stop()
            filtroTimer.Start()
        End If
    End Sub

#End Region
#Region "TIPO NOMINATIVO"
    Private Sub cmbNominativo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub
#End Region
#Region "NOMINATIVO"
    Private Sub cmbNominativo_TextChanged(sender As System.Object, e As System.EventArgs)
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub
#End Region
#Region "LOTTO SERIALE"
    Private Sub txtLottoSeriale_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtLottoSeriale.TextChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub
#End Region
#Region "ANNO"
    Private Sub cmbAnno1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbAnno1.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub
#End Region
#Region "OPZ CARICO E SCARICO"
    ''' <summary>
    ''' The three load/unload buttons behave as one group. The clicked one takes the highlight
    ''' colour with white text, and the other two go back to transparent with black text. Unlike the
    ''' text filters, these clicks refilter without checking bitAvviaFiltro.
    ''' </summary>
    Private Sub opzCaricoEScarico_Click(sender As System.Object, e As System.EventArgs) Handles opzCaricoEScarico.Click

        opzCaricoEScarico.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzCaricoEScarico.ForeColor = Color.White
        opzSoloCarico.BackColor = Color.Transparent
        opzSoloCarico.ForeColor = Color.Black
        opzSoloScarico.BackColor = Color.Transparent
        opzSoloScarico.ForeColor = Color.Black

        FiltraRecord()

    End Sub

#End Region
#Region "OPZ SOLOCARICO"
    ''' <summary>
    ''' Same group painting as the combined option, with the load-only button highlighted.
    ''' </summary>
    Private Sub opzSoloCarico_Click(sender As System.Object, e As System.EventArgs) Handles opzSoloCarico.Click

        opzCaricoEScarico.BackColor = Color.Transparent
        opzCaricoEScarico.ForeColor = Color.Black
        opzSoloCarico.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzSoloCarico.ForeColor = Color.White
        opzSoloScarico.BackColor = Color.Transparent
        opzSoloScarico.ForeColor = Color.Black

        FiltraRecord()

    End Sub
#End Region
#Region "OPZ SOLO SCARICO"
    ''' <summary>
    ''' Same group painting, with the unload-only button highlighted.
    ''' </summary>
    Private Sub opzSoloScarico_Click(sender As System.Object, e As System.EventArgs) Handles opzSoloScarico.Click


        opzCaricoEScarico.BackColor = Color.Transparent
        opzCaricoEScarico.ForeColor = Color.Black
        opzSoloCarico.BackColor = Color.Transparent
        opzSoloCarico.ForeColor = Color.Black
        opzSoloScarico.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzSoloScarico.ForeColor = Color.White

        FiltraRecord()

    End Sub
#End Region
#Region "MAGAZZINO"
    ''' <summary>
    ''' SelectionChangeCommitted fires for user choices, not for changes made in code. The chosen
    ''' warehouse text is saved to the configuration under this form's name even when filtering is
    ''' disabled, so the save happens regardless of the flag.
    ''' </summary>
    Private Sub cmbMagazzino_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles cmbMagazzino.SelectionChangeCommitted

        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If

        Mod_CreaFileConfig._Agg_StatoCampoTesto("ultimaSelezioneMagazzino_Movimenti", Me.Name, cmbMagazzino.Text)

    End Sub

#End Region
#Region "CHEINIZIAPER"
    ''' <summary>
    ''' Switching the lot/serial match mode refilters at once, with no bitAvviaFiltro check.
    ''' </summary>
    Private Sub opzCheiniziaPer_SerialeLotto_Click(sender As System.Object, e As System.EventArgs) Handles opzCheiniziaPer_SerialeLotto.Click
        FiltraRecord()
    End Sub
#End Region
#Region "UGUALEA"
    Private Sub opzUgualeA_SerialeLotto_Click(sender As System.Object, e As System.EventArgs) Handles opzUgualeA_SerialeLotto.Click
        FiltraRecord()
    End Sub
#End Region

#Region "NOTE MOVIMENTO"
    ''' <summary>
    ''' Focus highlighting: the box turns yellow on entry and back to white on leaving, the same
    ''' pattern used for the other filter boxes.
    ''' </summary>
    Private Sub txtNOteMovimento_GotFocus(sender As Object, e As EventArgs) Handles txtNOteMovimento.GotFocus
        YellowColor(txtNOteMovimento)
    End Sub

    Private Sub txtNOteMovimento_LostFocus(sender As Object, e As EventArgs) Handles txtNOteMovimento.LostFocus
        WhiteColor(txtNOteMovimento)
    End Sub

    Private Sub txtNOteMovimento_TextChanged(sender As Object, e As EventArgs) Handles txtNOteMovimento.TextChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub

#End Region

#End Region

    ''' <summary>
    ''' Rows with no source document (IDDocumento null or 0) get a GhostWhite background and black
    ''' text on the Causale cell. Other rows keep whatever style they already had. A RowIndex below
    ''' zero belongs to a header cell and is skipped.
    ''' </summary>
    Private Sub dgMovimenti_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgMovimenti.CellFormatting
        Dim Riga As DataGridViewRow
        Dim IndiceRiga As Integer
        Dim IDDoc As Integer
        IndiceRiga = e.RowIndex

        If IndiceRiga < 0 Then
            Exit Sub
        End If

        Riga = dgMovimenti.Rows(IndiceRiga)

        ' A null IDDocumento is treated as 0, so rows without a document and rows with ID 0 are
        ' styled the same way.
        If dgMovimenti.Item("IDDocumento", IndiceRiga).Value Is DBNull.Value Then
            IDDoc = 0
        Else
            IDDoc = dgMovimenti.Item("IDDocumento", IndiceRiga).Value
        End If

        If IDDoc = 0 Then
            dgMovimenti.Rows(IndiceRiga).Cells("Causale").Style.BackColor = Color.GhostWhite
            dgMovimenti.Rows(IndiceRiga).Cells("Causale").Style.ForeColor = Color.Black
        End If
    End Sub
#Region "APRI MODIFICA DOCUMENTO"
    ''' <summary>
    ''' Opens the source document of the current row. Rows with no document (ID 0 or less) only pass
    ''' the privilege check and then show an information message; nothing is edited.
    ''' </summary>
    Private Sub btnModifica_Click(sender As Object, e As EventArgs) Handles btnModifica.Click
        Dim intRiga As Integer
        Dim intColonna As Integer
        Dim intIDRiga As Integer
        Dim intIDDoc As Integer
        Dim intIDArticolo As Integer
        Dim intIDmovarticoli As Integer
        Dim intIDAnagr As Integer
        If dgMovimenti.Rows.Count = 0 Then
            Exit Sub

        End If
        intRiga = dgMovimenti.CurrentRow.Index
        intColonna = dgMovimenti.CurrentCell.ColumnIndex

        ' The current row's IDDocumento decides the branch: a positive ID opens the document,
        ' anything else goes to the non-document path.
        intIDDoc = dgMovimenti.Item("IDDocumento", intRiga).Value
        intIDmovarticoli = dgMovimenti.Item("IDMovArticoli", intRiga).Value
        If intIDDoc > 0 Then
            intIDRiga = dgMovimenti.CurrentRow.Index
            ' VisualizzaDoc reads IDTipoDoc from the grid's current row, not from this ID. It
            ' therefore has to run while that row is still current.
            VisualizzaDoc(intIDDoc)
            ' After the document opener returns, row 0 is deselected and the original row is
            ' reselected, so the row just opened is the one highlighted.
            dgMovimenti.Rows(0).Selected = False
            dgMovimenti.Rows(intIDRiga).Selected = True
        Else
            intIDArticolo = dgMovimenti.Item("IDArticolo", intRiga).Value
            intIDAnagr = dgMovimenti.Item("IDAnagrafica", intRiga).Value
            If verificaPrivilegi(20, intIDUtenteConnesso) = False Then
                Exit Sub
            End If
            MessageBox.Show("Modifica movimenti non fiscali è in fase di realizzazione", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

#End Region

    Private Sub dgMovimenti_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgMovimenti.CellDoubleClick

    End Sub

    ''' <summary>
    ''' Enables the edit button only for rows with a positive IDDocumento. Its colour is switched
    ''' along with it, so disabled looks inactive and enabled looks GhostWhite.
    ''' </summary>
    Private Sub dgMovimenti_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgMovimenti.RowEnter

        If Not IsDBNull(dgMovimenti.Item("IDDocumento", e.RowIndex).Value) AndAlso CInt(dgMovimenti.Item("IDDocumento", e.RowIndex).Value) > 0 Then
            btnModifica.Enabled = True
            btnModifica.BackColor = Color.GhostWhite
        Else
            btnModifica.Enabled = False
            btnModifica.BackColor = SystemColors.InactiveCaption
        End If

    End Sub

    ''' <summary>
    ''' Double-clicking content opens the source document only when the current cell is in the
    ''' Causale column. Double-clicks in other columns do nothing.
    ''' </summary>
    Private Sub dgMovimenti_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgMovimenti.CellContentDoubleClick
        Dim intRiga As Integer
        Dim intColonna As Integer
        Dim intIDRiga As Integer
        Dim intIDDoc As Integer
        Dim intIDAnagr As Integer
        Dim intIDArticolo As Integer
        Dim intIDmovarticoli As Integer

        If dgMovimenti.Rows.Count = 0 Then
            Exit Sub
        End If

        intRiga = dgMovimenti.CurrentRow.Index
        intColonna = dgMovimenti.CurrentCell.ColumnIndex

        ' The current cell's column index is compared with the index of the Causale column, looked
        ' up by name, so the check still works if the columns are reordered.
        If dgMovimenti.Rows(intRiga).Cells("Causale").ColumnIndex = intColonna Then
            If Not IsDBNull(dgMovimenti.Item("IDDocumento", intRiga).Value) Then intIDDoc = dgMovimenti.Item("IDDocumento", intRiga).Value
            intIDmovarticoli = dgMovimenti.Item("IDMovArticoli", intRiga).Value

            If intIDDoc > 0 Then
                intIDRiga = dgMovimenti.CurrentRow.Index
                VisualizzaDoc(intIDDoc)
                dgMovimenti.Rows(0).Selected = False
                dgMovimenti.Rows(intIDRiga).Selected = True
            Else

                ' For rows with no document, only the privilege check runs. Unlike the edit
                ' button, no message is shown.
                intIDArticolo = dgMovimenti.Item("IDArticolo", intRiga).Value
                intIDAnagr = dgMovimenti.Item("IDAnagrafica", intRiga).Value
                If verificaPrivilegi(20, intIDUtenteConnesso) = False Then
                    Exit Sub
                End If
            End If
        End If
    End Sub



    ''' <summary>
    ''' Opens the editor matching the document type. intIDDoc is the document to open, but the type
    ''' comes from IDTipoDoc on the grid's current row, so the caller must have that row selected.
    ''' An empty grid or an ID of 0 stops with a message before anything opens.
    ''' </summary>
    Public Sub VisualizzaDoc(intIDDoc As Integer)
        Dim intRiga As Integer
        Dim intColonna As Integer
        Dim intIDTipoDoc As Integer
        Dim strDocOrigine As String
        Dim intIDDocumento As Integer

        If dgMovimenti.RowCount = 0 Then
            MessageBox.Show("Nessun documento da modificare!")
            Exit Sub
        End If

        intColonna = Me.dgMovimenti.CurrentCell.ColumnIndex
        intRiga = dgMovimenti.CurrentRow.Index
        intIDTipoDoc = dgMovimenti.Item("IDTipoDoc", intRiga).Value
        strDocOrigine = Nothing
        intIDDocumento = intIDDoc
        If intIDDocumento = 0 Then
            MessageBox.Show("Selezionare un documento!")
            Exit Sub
        End If
        intRiga = Me.dgMovimenti.CurrentRow.Index

        ' The wait cursor and the Attendere form stay up while the chosen opener runs. Both are
        ' reset only after the Select Case returns.
        Me.Cursor = Cursors.WaitCursor
        Attendere.Show()
        ' Each listed IDTipoDoc goes to its own opener, with the arguments that opener takes. Any
        ' type not listed falls back to ApriDocumentoDiVendita with no origin.
        Select Case intIDTipoDoc

            Case 12
                ApriDocumentoDiVendita(Me, intIDDocumento, intIDTipoDoc, Nothing)
            Case 2
                ' Only this type first looks up an origin string through SQL_RicavaTipoFatt and
                ' passes it on to the sales document opener.
                strDocOrigine = SQL_RicavaTipoFatt(intIDDocumento)
                ApriDocumentoDiVendita(Me, intIDDocumento, intIDTipoDoc, strDocOrigine)
            Case 8
                ApriVenditaBanco(Me, intIDDocumento)
            Case 10
                ApriRegFattCarico(Me, intIDDocumento, intIDTipoDoc)
            Case 15
                ApriMovCaricoNonFiscale(Me, intIDDocumento, intIDTipoDoc)
            Case 11
                ApriDDTDaFornitore(Me, intIDDocumento)
            Case 3
                ApriFatturaFornitore(Me, intIDDocumento)
            Case 13
                ApriRegNotaAccFornitore(Me, intIDDocumento)
            Case 16
                ApriResoDaCliente(Me, intIDDocumento, intIDTipoDoc)
            Case 20
                ' The document opener for warehouse transfers is called with False as its third
                ' argument.
                ApriDocSpostamentoMagazzino(Me, intIDDocumento, False)
            Case 21
                ApriDocScarico_NonFiscale(Me, intIDDocumento, intIDTipoDoc)

            Case Else
                ApriDocumentoDiVendita(Me, intIDDocumento, intIDTipoDoc, Nothing)
        End Select

        Me.Cursor = Cursors.Default
        Attendere.Close()  ''chiude from attendere
    End Sub

#Region "CATEGORIA"
    ''' <summary>
    ''' The category combo refilters both when a list item is picked and when its text is edited.
    ''' Picking an item can change the text too, so a single pick may trigger both handlers.
    ''' </summary>
    Private Sub cmbCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCategoria.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub
#End Region
#Region "CATEGORIATEXT"
    Private Sub cmbCategoria_TextChanged(sender As Object, e As EventArgs) Handles cmbCategoria.TextChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub

#End Region
#Region "CATEGORIA"
    Private Sub cmbCategoria_GotFocus(sender As Object, e As EventArgs) Handles cmbCategoria.GotFocus
        YellowColor(cmbCategoria)
    End Sub

    Private Sub cmbCategoria_LostFocus(sender As Object, e As EventArgs) Handles cmbCategoria.LostFocus
        WhiteColor(cmbCategoria)
    End Sub

#End Region
#Region "LOTTO/SERIALE"
    Private Sub txtLottoSeriale_GotFocus1(sender As Object, e As EventArgs) Handles txtLottoSeriale.GotFocus
        YellowColor(txtLottoSeriale)
    End Sub

    Private Sub txtLottoSeriale_LostFocus1(sender As Object, e As EventArgs) Handles txtLottoSeriale.LostFocus
        WhiteColor(txtLottoSeriale)
    End Sub

#End Region

#Region "CHE INIZIA PER CODICE ARTICOLO"
    ''' <summary>
    ''' Changing the item code match mode refilters only when the code box has text, since with an
    ''' empty box a new mode has nothing to match.
    ''' </summary>
    Private Sub opzCheIniziaPerCodArt_Click(sender As Object, e As EventArgs) Handles opzCheIniziaPerCodArt.Click
        If bitAvviaFiltro = True Then
            If Len2(txtCodArticolo.Text) <> 0 Then
                FiltraRecord()
            End If
        End If
    End Sub

    Private Sub opzCheContieneCodArt_Click(sender As Object, e As EventArgs) Handles opzCheContieneCodArt.Click
        If bitAvviaFiltro = True Then
            If Len2(txtCodArticolo.Text) <> 0 Then
                FiltraRecord()
            End If
        End If
    End Sub

    Private Sub opzUgualeACodArt_Click(sender As Object, e As EventArgs) Handles opzUgualeACodArt.Click
        If bitAvviaFiltro = True Then
            If Len2(txtCodArticolo.Text) <> 0 Then
                FiltraRecord()
            End If
        End If
    End Sub

#End Region
#Region "CHE INIZIA PER DESCRIZIONE"
    ''' <summary>
    ''' The description match options follow the same rule: they refilter only when there is
    ''' description text to match.
    ''' </summary>
    Private Sub opzCheiniziaPerDescr_Click_1(sender As Object, e As EventArgs) Handles opzCheiniziaPerDescr.Click
        If bitAvviaFiltro = True Then
            If Len2(txtDescrizione.Text) <> 0 Then
                FiltraRecord()
            End If

        End If
    End Sub


    Private Sub opzCheContieneDescr_Click(sender As Object, e As EventArgs) Handles opzCheContieneDescr.Click
        If bitAvviaFiltro = True Then
            If Len2(txtDescrizione.Text) <> 0 Then
                FiltraRecord()
            End If

        End If
    End Sub

    Private Sub opzUgualeDescr_Click(sender As Object, e As EventArgs) Handles opzUgualeDescr.Click
        If bitAvviaFiltro = True Then
            If Len2(txtDescrizione.Text) <> 0 Then
                FiltraRecord()
            End If

        End If
    End Sub

#End Region
#Region "TAGLIA E COLORE"
    ''' <summary>
    ''' Size and colour refilter on every change, without the timer used for code and description.
    ''' </summary>
    Private Sub txtTaglia_TextChanged(sender As Object, e As EventArgs) Handles txtTaglia.TextChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub

    Private Sub txtColore_TextChanged(sender As Object, e As EventArgs) Handles txtColore.TextChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub

    Private Sub txtTaglia_GotFocus(sender As Object, e As EventArgs) Handles txtTaglia.GotFocus
        YellowColor(txtTaglia)
    End Sub

    Private Sub txtTaglia_LostFocus(sender As Object, e As EventArgs) Handles txtTaglia.LostFocus
        WhiteColor(txtTaglia)
    End Sub

    Private Sub txtColore_GotFocus(sender As Object, e As EventArgs) Handles txtColore.GotFocus
        YellowColor(txtColore)
    End Sub

    Private Sub txtColore_LostFocus(sender As Object, e As EventArgs) Handles txtColore.LostFocus
        WhiteColor(txtColore)
    End Sub

#End Region
#Region "CHK SPOSTAMENTO MERCE"
    ''' <summary>
    ''' Toggling the transfer checkbox always refilters, regardless of bitAvviaFiltro.
    ''' </summary>
    Private Sub chkSpostamentoMerce_Click(sender As Object, e As EventArgs) Handles chkSpostamentoMerce.Click
        FiltraRecord()
    End Sub
#End Region
#Region "VISUALIZZA PREZZO IVATO"
    ''' <summary>
    ''' Saves the VAT-inclusive option to the configuration under this form's name. Nothing is
    ''' recomputed here, so the amount labels keep their figures until SommaTotali runs again.
    ''' </summary>
    Private Sub opzInsPrzIvato_Click(sender As Object, e As EventArgs) Handles opzInsPrzIvato.Click
        Dim bitstato As Boolean
        If opzInsPrzIvato.Checked = True Then
            bitstato = True
        Else
            bitstato = False
        End If
        Mod_CreaFileConfig._Agg_StatoCheckBox("opzInsPrzIvato", Me.Name, bitstato)
    End Sub

    ''' <summary>
    ''' Maximizes the form on show when the "chkMaxMovimentiArticoli" setting is stored as True.
    ''' That setting is read with an empty form name.
    ''' </summary>
    Private Sub Form_Movimenti_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown

        If Mod_CreaFileConfig._VisStatoCheckBox("chkMaxMovimentiArticoli", "") = True Then
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

#End Region

#Region "ORDINA PER"
    Private Sub cmbOrdinaPer_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbOrdinaPer.SelectedIndexChanged
        If bitAvviaFiltro = True Then
            FiltraRecord()
        End If
    End Sub

#End Region

#Region "PIANO DEI CONTI"
    ''' <summary>
    ''' Errors raised by the refilter are caught and ignored, so a failed refilter leaves the grid
    ''' as it was.
    ''' </summary>
    Private Sub cmbTipoConto_SelectedIndexChanged(sender As Object, e As EventArgs)
        Try
            If bitAvviaFiltro = True Then
                FiltraRecord()
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region
#Region "TIPO CONTO"
    Private Sub cmbTipoConto_TextChanged(sender As Object, e As EventArgs)
        Try
            If bitAvviaFiltro = True Then
                FiltraRecord()
            End If
        Catch ex As Exception

        End Try

    End Sub


#End Region
    ''' <summary>
    ''' Backspace clears the whole contact filter at once: both the visible name and the ID held in
    ''' txtIDAnagr are emptied, then the grid is refiltered.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXNominativo.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                Me.txtCercaXNominativo.Text = Nothing
                txtIDAnagr.Text = Nothing
                FiltraRecord()
        End Select
    End Sub
    ''' <summary>
    ''' Any character other than backspace or space opens the contact search dialog, seeded with the
    ''' typed character. Backspace is already handled in KeyDown.
    ''' </summary>
    Private Sub txtCercaXNominativo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCercaXNominativo.KeyPress
        If e.KeyChar <> Convert.ToChar(Keys.Back) Then
            If e.KeyChar <> Convert.ToChar(Keys.Space) Then
                ApriDLgRicercaNominativi(e.KeyChar)
            End If

        End If
    End Sub
    Private Sub txtCercaXNominativo_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.GotFocus
        YellowColor(txtCercaXNominativo)
    End Sub

    Private Sub txtCercaXNominativo_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXNominativo.LostFocus
        WhiteColor(txtCercaXNominativo)
    End Sub

    ''' <summary>
    ''' The button opens the same search dialog with no starting text.
    ''' </summary>
    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ApriDLgRicercaNominativi(Nothing)
    End Sub
    ''' <summary>
    ''' Opens the contact search only if no "dlgAnagrafica" form is already open. intElementoSel is
    ''' reset to 0 before showing it, so an earlier choice is not carried over.
    ''' </summary>
    Public Sub ApriDLgRicercaNominativi(strCarattere As String)

        Dim strNomeForm As String = "dlgAnagrafica"
        If VerificaFormAperto(strNomeForm) = False Then

            intElementoSel = 0
            VisualizzaFormDlgAnagrafica(strCarattere)

        End If
    End Sub
    ''' <summary>
    ''' Shows the contact search as a modeless dialog owned by this form. It is placed at the search
    ''' box's coordinates, with the same width and a client height of 300.
    ''' </summary>
    Public Sub VisualizzaFormDlgAnagrafica(strCarattere As String)
        Dim dlgAnagr As dlgAnagrafica
        Dim strX As String
        Dim strY As String
        Dim intLarghezza As Integer
        dlgAnagr = New dlgAnagrafica
        dlgAnagr.txtCercaXRagSociale.Text = strCarattere & ""
        ' Putting the caret after the seeded character lets further typing carry on in the
        ' dialog's own search box.
        dlgAnagr.txtCercaXRagSociale.SelectionStart = dlgAnagr.txtCercaXRagSociale.Text.Length
        strX = Recuperacoordinate_Oggetto(Me.txtCercaXNominativo, "X")
        strY = Recuperacoordinate_Oggetto(Me.txtCercaXNominativo, "Y")
        intLarghezza = Me.txtCercaXNominativo.Width

        dlgAnagr.ClientSize = New Size(intLarghezza, 300)
        dlgAnagr.Owner = Me
        ' The coordinates come back as strings and are converted implicitly to Integer for the
        ' Point.
        dlgAnagr.Location = New Point(strX, strY)
        dlgAnagr.Visualizza(Me, 0, 0, "Rag Sociale")
        dlgAnagr.Show()
    End Sub

#Region "CLIENTI"
    ''' <summary>
    ''' Runs the document contact list and reads the chosen ID from intElementoSel. It is reset to 0
    ''' first, so 0 afterwards means nothing was chosen.
    ''' </summary>
    Private Sub btnClienti_Click(sender As Object, e As EventArgs) Handles btnClienti.Click

        Dim strDesc As String
        Try
            intElementoSel = 0
            visElencoNominativiPerDoc(Me, 0, 0)
            strDesc = Trim(Me.txtCercaXNominativo.Text)
            ' With no choice, the search box keeps its trimmed text, and a blank result becomes
            ' Nothing. The filter is not rerun.
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strDesc) = 0 Then
                    txtCercaXNominativo.Text = Nothing
                Else
                    txtCercaXNominativo.Text = strDesc
                End If
                Exit Sub
            Else

                ' With a choice, the ID goes into txtIDAnagr and the description is looked up by
                ' that ID. For example, choosing contact 57 stores "57" and shows that contact's
                ' trimmed DescrizioneNominativo before refiltering.
                txtIDAnagr.Text = intElementoSel
                strDesc = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA WHERE IDAnagrafica ='" & intElementoSel & "'")
                Me.txtCercaXNominativo.Text = Trim(strDesc)
                FiltraRecord()

            End If
        Catch ex As Exception

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Moving the form closes the open "dlgAnagrafica" and "dlgPianoConti" forms. The contact
    ''' dialog was placed at the search box's screen position, so after a move it would no longer
    ''' sit next to the box.
    ''' </summary>
    Private Sub Form_Movimenti_Move(sender As System.Object, e As System.EventArgs) Handles Me.Move
        ''chiudo tutte le form non modali aperte
        If VerificaFormAperto("dlgAnagrafica") = True Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        End If
        If VerificaFormAperto("dlgPianoConti") = True Then
            ChiusuraForm_PerNome("dlgPianoConti")
        End If
    End Sub

End Class
