''' <summary>
''' Lists the stock movements of one item for one lot or serial number and totals them. A caller
''' must run InizializzaForm first: it fills the warehouse list, stores the item id and lot/serial,
''' selects the all-warehouses entry and calls FiltraRecord. FiltraRecord reads the item's type and
''' description, builds a filter from item, type, lot/serial and the optional warehouse, binds the
''' grid, and passes the same dataset to SommaTotali. Picking another warehouse reruns FiltraRecord.
''' Double-clicking a Causale cell opens frmModMag for a movement without a document, or
''' VisualizzaDoc for one with a document.
''' </summary>
Public Class FrmModifLottoSeriale
    ''' <summary>
    ''' intID_Art and _LottoSeriali are set only by InizializzaForm, and FiltraRecord reads both on
    ''' every refresh.
    ''' </summary>
    Dim intID_Art As Integer
    ''' <summary>
    ''' Set by FiltraRecord from the item row. It keeps its previous value if the item query returns
    ''' no rows.
    ''' </summary>
    Dim intID_TipologiaArt As Integer
    Dim intID_TipoDoc As Integer
    Dim intIDMovim As Integer
    Dim _LottoSeriali As String
    Dim valqta As Single

    Private Sub Form_CaricaSerialiLotti_Activated(sender As Object, e As EventArgs) Handles Me.Activated
    End Sub


    Private Sub FrmModifLottoSeriale_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()

    End Sub


    ''' <summary>
    ''' Entry 0 is the all-warehouses text, so combo index k &gt; 0 is the k-th warehouse row.
    ''' FiltraRecord treats any nonzero index as one warehouse and looks up its id by the displayed
    ''' name.
    ''' </summary>
    Sub PopolaSceltaMagazzini()
        Dim dsTabMag As DataSet
        Dim strMagazzino As String


        ' Clearing first keeps repeated calls from duplicating entries.
        cmbMagazzino.Items.Clear()

        cmbMagazzino.Items.Add("Tutti i Magazzini")

        dsTabMag = MosSQL_tabelle.SQL_DSTabMagazzini(Nothing)

        For intCICLO As Integer = 0 To dsTabMag.Tables(0).Rows.Count - 1
            strMagazzino = CType(dsTabMag.Tables(0).Rows(intCICLO)("Magazzino"), String)
            cmbMagazzino.Items.Add(strMagazzino)
        Next

    End Sub

    Sub InizializzaForm(intIDart As Integer, strLottoSeriali As String, strDataScad As String)
        PopolaSceltaMagazzini()

        intID_Art = intIDart
        _LottoSeriali = strLottoSeriali
        ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so FiltraRecord
        ' is called explicitly below.
        cmbMagazzino.SelectedIndex = 0

        FiltraRecord()

    End Sub

    ''' <summary>
    ''' This event fires only when the user commits a choice, which makes it the single refresh path
    ''' after the first load.
    ''' </summary>
    Private Sub cmbMagazzino_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbMagazzino.SelectionChangeCommitted
        FiltraRecord()
    End Sub

    Private Sub dgMovimenti_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgMovimenti.CellContentDoubleClick
        If dgMovimenti.Rows.Count = 0 Then
            Exit Sub
        End If
        Dim i As Integer = dgMovimenti.CurrentRow.Index
        Dim intCol As Integer = dgMovimenti.CurrentCell.ColumnIndex
        Dim intIDMovimArt As Integer
        Dim intIDDoc As Integer
        Dim intIDTipoDoc As Integer

        ' These hidden bound columns supply the ids. The grid row index i is also handed to
        ' frmModMag.
        intIDMovimArt = CInt(dgMovimenti.Item("IDMovArticoli", i).Value)
        intIDDoc = CInt(dgMovimenti.Item("IDDocumento", i).Value)
        intIDTipoDoc = CInt(dgMovimenti.Item("IDTipoDocumento", i).Value)

        ' Only a double-click on the Causale link column acts; double-clicks on other cells do
        ' nothing.
        If dgMovimenti.Rows(i).Cells("Causale").ColumnIndex = intCol Then
            ' A document id of zero routes to frmModMag with the movement id; any other id goes to
            ' VisualizzaDoc.
            If intIDDoc = 0 Then
                Dim frm_ModMag As New frmModMag
                frm_ModMag.Owner = Me
                frm_ModMag._numRIga = i
                frm_ModMag.intIDMovArticoli = intIDMovimArt
                frm_ModMag.ValintIDDocumento = intIDDoc
                frm_ModMag.ValintIDTipoDocumento = intIDTipoDoc

                frm_ModMag.ShowDialog()
                frm_ModMag.Dispose()
            Else
                Call VisualizzaDoc(intIDDoc, intIDTipoDoc)
            End If

        End If

    End Sub
    Private Sub VisualizzaDoc(intIDDoc As Integer, intIDTipoDoc As Integer)
        Dim strTipoFattura As String

        If intIDDoc = 0 Then
            MessageBox.Show("Selezionare un documento!")
            Exit Sub
        End If

        Dim i As Integer = dgMovimenti.CurrentRow.Index

        Cursor = Cursors.WaitCursor
        Attendere.Show()

        ' Type 2 first fetches the invoice type through SQL_RicavaTipoFatt. Type 12 and every
        ' unlisted type open through ApriDocumentoDiVendita with Nothing.
        Select Case intIDTipoDoc
            Case 12
                AperturaForm.ApriDocumentoDiVendita(Me, intIDDoc, intIDTipoDoc, Nothing)
            Case 2
                strTipoFattura = ModSQL_AggDocumenti.SQL_RicavaTipoFatt(intIDDoc)
                AperturaForm.ApriDocumentoDiVendita(Me, intIDDoc, intIDTipoDoc, strTipoFattura)
            Case 8
                AperturaForm.ApriVenditaBanco(Me, intIDDoc)
            Case 10
                AperturaForm.ApriRegFattCarico(Me, intIDDoc, intIDTipoDoc)
            Case 15
                AperturaForm.ApriMovCaricoNonFiscale(Me, intIDDoc, intIDTipoDoc)
            Case 11
                AperturaForm.ApriDDTDaFornitore(Me, intIDDoc)
            Case 3
                AperturaForm.ApriFatturaFornitore(Me, intIDDoc)
            Case 13
                AperturaForm.ApriRegNotaAccFornitore(Me, intIDDoc)
            Case 16
                AperturaForm.ApriResoDaCliente(Me, intIDDoc, intIDTipoDoc)
            Case 20
                AperturaForm.ApriDocSpostamentoMagazzino(Me, intIDDoc, False) 'Trasferimento
            Case 21 'Scarico Non Fiscale
                AperturaForm.ApriDocScarico_NonFiscale(Me, intIDDoc, intIDTipoDoc)
            Case Else
                AperturaForm.ApriDocumentoDiVendita(Me, intIDDoc, intIDTipoDoc, Nothing)
        End Select

        Cursor = Cursors.Default
        Attendere.Close()

    End Sub



    Sub FiltraRecord()
        Dim dsArticolo As DataSet
        Dim i As Integer
        Dim IDMag As Integer
        Dim MagSearch As Integer
        Dim strWhere As String = Nothing
        Dim DSSituazLottiSeriali As DataSet

        dsArticolo = ModSQL_ARTICOLI.SQL_DSArticoli("AND IDArticolo = '" & intID_Art & "' ", intID_Art)

        ' With several rows, the last row's type and description win.
        For i = 0 To dsArticolo.Tables(0).Rows.Count - 1
            intID_TipologiaArt = CInt(dsArticolo.Tables(0).Rows(i)("IDTipologiaArticolo"))
            lblDescrArticolo.Text = dsArticolo.Tables(0).Rows(i)("Descrizione").ToString
        Next

        ' Type 2 shows the expiry column and type 3 hides it. Any other type leaves the column's
        ' visibility unchanged.
        If intID_TipologiaArt = 2 Then 'Lotto
            dgMovimenti.Columns("col_ScadenzaLotto").Visible = True
        ElseIf intID_TipologiaArt = 3 Then 'Seriale
            dgMovimenti.Columns("col_ScadenzaLotto").Visible = False
        End If

        'Filtra per MAGAZZINO
        If VerificaLunghezzaNulla.Len2(cmbMagazzino.Text) = 0 Then
            MagSearch = 0
        Else
            MagSearch = Convert.ToInt32(cmbMagazzino.SelectedIndex)
        End If

        If MagSearch <> 0 Then
            IDMag = Mod_FunzioniSQL.SQL_RicavaIDMagazzino(Trim(cmbMagazzino.Text))
        Else : IDMag = 0
        End If

        If IDMag <> 0 Then
            strWhere = " AND IDMagazzino = '" & IDMag & "'"
        End If

        ' Single quotes in the lot/serial are doubled, so O'K becomes 'O''K' inside the literal.
        Dim strFiltro = "AND IDarticolo = '" & intID_Art & "' AND IDTipologiaArticolo = '" & intID_TipologiaArt & "' AND SerialeLotto = '" & Replace(_LottoSeriali, "'", "''") & "' " & strWhere
        Dim strOrderBy As String = Nothing
        DSSituazLottiSeriali = ModSQL_MOvimentazione.SQL_DSMovimentazioneArticoli(strFiltro, strOrderBy)

        ' With AutoGenerateColumns off, only the designer columns appear, bound through their
        ' DataPropertyName. DataMember selects the MovimentazioneArticoli table.
        dgMovimenti.AutoGenerateColumns = False
        dgMovimenti.DataSource = DSSituazLottiSeriali
        dgMovimenti.DataMember = "MovimentazioneArticoli"

        ' The totals are recomputed on every refresh, so they always follow the current warehouse
        ' filter.
        Call SommaTotali(DSSituazLottiSeriali)

    End Sub

    ''' <summary>
    ''' SommaTotali sums the first table of the dataset. Example: Caricato 10 and 0 with Scaricato 0
    ''' and 4 gives 10, 4 and 6. The N format uses the current culture and two decimals.
    ''' </summary>
    Sub SommaTotali(DSSituazLottiSeriali As DataSet)
        Dim TotCaricato As Single
        Dim TotScaricato As Single
        Dim TotGiacenza As Single

        For intCICLO As Integer = 0 To DSSituazLottiSeriali.Tables(0).Rows.Count - 1
            TotCaricato = CSng(TotCaricato + DSSituazLottiSeriali.Tables(0).Rows(intCICLO)("Caricato"))
            TotScaricato = CSng(TotScaricato + DSSituazLottiSeriali.Tables(0).Rows(intCICLO)("Scaricato"))
        Next

        TotGiacenza = TotCaricato - TotScaricato

        txtTotCaricato.Text = String.Format("{0:N}", TotCaricato)
        txtTotScaricato.Text = String.Format("{0:N}", TotScaricato)
        txtTotGiacenza.Text = String.Format("{0:N}", TotGiacenza)

    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        Me.Close()

    End Sub

End Class
