Imports GalsaNor.VariabiliGlobali
Imports GalsaNor.ModFunzioniPianning
Imports ClosedXML.Excel
Partial Public Class Form_Scadenzario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts every list into its empty state: one placeholder row that fills the grid's height and
    ''' carries a "nothing due" text. The picture columns of the two payment grids are hidden in
    ''' this state.
    ''' </summary>
    Sub inizializzaDataGrid()
        'Entrate
        dgScadenzeEntrata.Columns("col_immagineE").Visible = False
        ' The template height has to be set before Rows.Add, because the new row takes its height
        ' from the template when it is created.
        dgScadenzeEntrata.RowTemplate.Height = dgScadenzeEntrata.Height
        ' The placeholder text is written to row 0, so this relies on the grid having no rows
        ' before this call.
        dgScadenzeEntrata.Rows.Add()
        dgScadenzeEntrata.Item("DescrizioneE", 0).Value = "...nessun pagamento in entrata"
        dgScadenzeEntrata.Refresh()
        'uscite
        dgScadenzeUscite.Columns("col_immagineU").Visible = False
        dgScadenzeUscite.RowTemplate.Height = dgScadenzeUscite.Height
        dgScadenzeUscite.Rows.Add()
        dgScadenzeUscite.Item("DescrizioneU", 0).Value = "...nessun pagamento in uscita"
        dgScadenzeUscite.Refresh()

        'planning
        dgPlanning.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        ' With automatic row sizing off and wrapping off, the placeholder row keeps the full grid
        ' height set on the next lines.
        dgPlanning.DefaultCellStyle.WrapMode = DataGridViewTriState.False
        dgPlanning.RowTemplate.Height = dgPlanning.Height
        dgPlanning.Rows.Add()
        dgPlanning.Item("Descrizione_PL", 0).Value = "...nessun appuntamento"
        dgPlanning.Refresh()

        'Promemoria
        dgPromemoria.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
        dgPromemoria.DefaultCellStyle.WrapMode = DataGridViewTriState.False
        dgPromemoria.RowTemplate.Height = dgPromemoria.Height
        dgPromemoria.Rows.Add()
        dgPromemoria.Item("Descrizione_PR", 0).Value = "...nessun promemoria"
        dgPromemoria.Columns("colMostraDopoLaScadenza").Visible = False 'se vero non è un promemoria che va visualizzato al successivo avvio ma quando si smette la lavorazione, spostate in form_PromemoriaConti
        dgPromemoria.Refresh()
    End Sub

    ''' <summary>
    ''' Runs in this order: empty the grids, restore the saved check boxes, fix today's date, load
    ''' the reminder and planning tables, look up the column indexes, then read the start-up and
    ''' notice options and set the formats.
    ''' </summary>
    Private Sub Form_Scadenzario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = VariabiliGlobali.IconaProgramma()
        inizializzaDataGrid()

        ' Each check box gets back its saved state, looked up by the name passed in. Scad_Articoli
        ' and SQL_DSArtConScadenzeEGiacenza read ckboxLottiScaduti, so it must be restored before
        ' those run.
        visAssegniScaduti.Checked = _VisStatoCheckBox("visAssegniScaduti", "")

        visScadenzeScadute.Checked = _VisStatoCheckBox("visScadenzeScadute", "")
        ckboxLottiScaduti.Checked = _VisStatoCheckBox("visLottiScaduti", "")

        'definisco la data corrente
        dteDataCorrente = strDataCorrente.Value.Date
        ' Both tables are loaded in full. dsPlan is loaded only when DisabilitaPerSmart is false;
        ' otherwise it keeps whatever it held before.
        dsProme = cl._DataSet("SELECT * FROM TabPromemoriaConti ", "TabPromemoriaConti")
        If Not ModuloAttivaLicenza.DisabilitaPerSmart Then
            dsPlan = cl._DataSet("SELECT * FROM TabPlanning ", "TabPlanning")
        End If
        ' The indexes of the incoming-payments columns are looked up once by name. VisualizzaDoc
        ' and VisualizzaScadenza then read cells by these numbers, so this must run before any row
        ' is opened.
        ncol_IDDocumento = FnumCol(dgScadenzeEntrata, "IDDocumentoE")
        ncol_Descrizione = FnumCol(dgScadenzeEntrata, "DescrizioneE")
        ncol_DataScadenza = FnumCol(dgScadenzeEntrata, "DataScadenzaE")
        ncol_IDAnagrafica = FnumCol(dgScadenzeEntrata, "IDAnagraficaE")
        ncol_NGiorniScad = FnumCol(dgScadenzeEntrata, "NGiorniScadE")
        ncol_TipoScadenza = FnumCol(dgScadenzeEntrata, "TipoScadenzaE")
        ncol_TipoContatto = FnumCol(dgScadenzeEntrata, "TipoContattoE")
        ncol_IDTipoDoc = FnumCol(dgScadenzeEntrata, "IDTipoDocE")
        ncol_IDAppuntamento = FnumCol(dgScadenzeEntrata, "IDAppuntamentoE")

        'RICAVO L'OPZIONE PER LA VISUALIZZAZIONE AUTOMATICA
        Dim bln_MostraScad As Boolean = _AvvisaScadenze()
        ' Changing Checked raises CheckedChanged, which writes the value just read straight back
        ' through _AggiornaMostraScadenza.
        opzVisualizzaAlProssimoAvvio.Checked = bln_MostraScad

        ' The notice window in days. It sets both the SQL date bound and the later filter on
        ' remaining days in Scad_Articoli.
        NumGiorniPreavviso = Convert.ToInt32(_NumGGPreavvScad())


        ' Puts the form at the left edge of the primary screen, at the top.
        Me.Location = New Point(Screen.PrimaryScreen.Bounds.Left, 0)
        ' Here ncol_ImportoRata is a column object, not an index: its cells get a number format
        ' built from the price decimals setting and the currency.
        ncol_ImportoRata.DefaultCellStyle.Format = RicavaFormattazioneNumeri(SQL_intNumDecPrz(), _TipoValuta())
        'imposto la dataGridview
        dgAssegniEntrata.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
        ' The cheque grids let rows grow to fit wrapped text, unlike the fixed-height placeholder
        ' grids above.
        dgAssegniEntrata.DefaultCellStyle.WrapMode = DataGridViewTriState.True

        dgAssegniUscita.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.DisplayedCells
        dgAssegniUscita.DefaultCellStyle.WrapMode = DataGridViewTriState.True
    End Sub
    ''' <summary>
    ''' Rebuilds the lot view. Each lot from SQL_DSArtConScadenzeEGiacenza that passes the day
    ''' filter becomes a tree node, with one underlined child per document that mentions its serial,
    ''' and also a row in DgScadenzeArt. Any error is shown in a message box, and whatever was added
    ''' before the error stays on screen.
    ''' </summary>
    Public Sub Scad_Articoli()
        Try
            dsArt = SQL_DSArtConScadenzeEGiacenza()
            ' Only the tree is cleared here; DgScadenzeArt rows are added without clearing.
            TreeViewArticoli.Nodes.Clear()
            For k As Integer = 0 To dsArt.Tables(0).Rows.Count - 1
                ' The direct cast cannot meet a null here, because the query keeps only rows where
                ' Scadenza IS NOT NULL.
                Dim dteDataScadenzaArt As Date = dsArt.Tables(0).Rows(k)("Scadenza")
                Dim intIDArticolo As Integer = dsArt.Tables(0).Rows(k)("IDArticolo")
                Dim strDescrizioneArt As String = dsArt.Tables(0).Rows(k)("Descrizione").ToString()
                Dim strSerialeLotto As String = dsArt.Tables(0).Rows(k)("SerialeLotto").ToString()
                Dim intGiacenza As Decimal = dsArt.Tables(0).Rows(k)("Giacenza").ToString()

                Dim strMsg As String = strDescrizioneArt & vbCrLf & "N. Lotto: " & strSerialeLotto
                Dim NgiorniRestanti As Long
                ' Counts calendar days from today to the expiry date and is negative once the lot
                ' has expired. For example, an expiry five days ahead gives 5, and one two days
                ' past gives -2.
                NgiorniRestanti = DateDiff(DateInterval.Day, dteDataCorrente, dteDataScadenzaArt)
                ' When expired lots are hidden, only 0 to NumGiorniPreavviso days remain: with 30,
                ' a lot at 31 or at -2 is skipped. When they are shown, every row the query
                ' returned is kept.
                If ckboxLottiScaduti.Checked = False Then
                    If Not (NgiorniRestanti >= 0 And NgiorniRestanti <= NumGiorniPreavviso) Then
                        Continue For
                    End If
                End If
                Dim intIDRicerca As Integer
                Dim n As System.Windows.Forms.TreeNode
                intIDRicerca = 888

                ' The expiry date is turned into text with the default conversion for the current
                ' culture.
                n = TreeViewArticoli.Nodes.Add(strDescrizioneArt & " - Lotto: " & strSerialeLotto & " - Data Scadenza: " & dteDataScadenzaArt)

                Dim dg As DataSet
                Dim sq As String
                ' Lists each distinct document description and party name whose detail rows carry
                ' this serial. The match is on the serial alone, with no check on the article, and
                ' doubled apostrophes keep a quote in the serial from ending the literal.
                sq = "SELECT TabDocumenti_Dettaglio.SerialeLotto, TabDocumenti.RagSociale_Nominativo, TabDocumenti.DescrizioneDoc " &
                            "FROM TabDocumenti INNER JOIN TabDocumenti_Dettaglio ON TabDocumenti.IDDocumento = TabDocumenti_Dettaglio.IDDocumento " &
                         "GROUP BY TabDocumenti_Dettaglio.SerialeLotto, TabDocumenti.RagSociale_Nominativo, TabDocumenti.DescrizioneDoc " &
                         "HAVING (TabDocumenti_Dettaglio.SerialeLotto = '" & Replace(strSerialeLotto, "'", "''") & "')"
                dg = cl._DataSet(sq, "TabDocumenti")
                For d As Integer = 0 To dg.Tables(0).Rows.Count - 1
                    With dg.Tables(0).Rows(d)
                        ' The child node's text is the document description. The double-click
                        ' handler later finds the document by this same text, so the description
                        ' is the only link between node and document.
                        Dim nu As TreeNode = n.Nodes.Add(.Item("DescrizioneDoc"))
                        nu.ForeColor = Color.Blue
                        nu.NodeFont = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Underline, GraphicsUnit.Point, CType(0, Byte))
                    End With

                Next


                ' The Date and Long values are converted implicitly to the String and Integer
                ' parameters of InseriscInGridArticoli.
                InseriscInGridArticoli(strMsg, dteDataScadenzaArt, intIDArticolo, NgiorniRestanti)
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking a node looks up a document whose DescrizioneDoc equals the node text, using
    ''' two separate queries for the ID and the type. A top-level lot node's text is compared the
    ''' same way. When several documents share a description, the database decides which one is
    ''' returned.
    ''' </summary>
    Private Sub TreeView1_NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs) Handles TreeViewArticoli.NodeMouseDoubleClick
        Try


            Dim IDDocumentoOS As Object = cl._sqlScalar_int("SELECT IDDocumento FROM TabDocumenti WHERE DescrizioneDoc = '" & Apici(e.Node.Text) & "'", Nothing)
            Dim intTipoDocumento As Object = cl._sqlScalar_int("SELECT TipoDocumento FROM TabDocumenti WHERE DescrizioneDoc = '" & Apici(e.Node.Text) & "'", Nothing)

            ' A document form opens only when the lookup gives a non-zero ID.
            If IDDocumentoOS <> 0 Then
                Dim strTipoDoc As String = ModSQL_AggDocumenti.SQL_RicavaTipoFatt(IDDocumentoOS)
                ' The type code picks the form: 1, 14, 2, 12, 5 and 6 open the sales document form
                ' with that code, and only 2 also passes strTipoDoc. 8 opens ApriVenditaBanco, 10
                ' and 15 open ApriRegFattCarico with the code, and 11 opens ApriDDTDaFornitore. 4
                ' and any other value do nothing.
                Select Case intTipoDocumento
                    Case 1
                        Me.Cursor = Cursors.WaitCursor
                        AperturaForm.ApriDocumentoDiVendita(Me, IDDocumentoOS, 1, Nothing)
                        Me.Cursor = Cursors.Default
                    Case 14
                        Me.Cursor = Cursors.WaitCursor
                        AperturaForm.ApriDocumentoDiVendita(Me, IDDocumentoOS, 14, Nothing)
                        Me.Cursor = Cursors.Default
                    Case 2
                        Me.Cursor = Cursors.WaitCursor
                        AperturaForm.ApriDocumentoDiVendita(Me, IDDocumentoOS, 2, strTipoDoc)
                        Me.Cursor = Cursors.Default
                    Case 12
                        Me.Cursor = Cursors.WaitCursor
                        AperturaForm.ApriDocumentoDiVendita(Me, IDDocumentoOS, 12, Nothing)
                        Me.Cursor = Cursors.Default
                    Case 4
                    Case 5
                        Me.Cursor = Cursors.WaitCursor
                        AperturaForm.ApriDocumentoDiVendita(Me, IDDocumentoOS, 5, Nothing)
                        Me.Cursor = Cursors.Default
                    Case 6
                        Me.Cursor = Cursors.WaitCursor
                        AperturaForm.ApriDocumentoDiVendita(Me, IDDocumentoOS, 6, Nothing)
                        Me.Cursor = Cursors.Default
                    Case 8
                        Me.Cursor = Cursors.WaitCursor
                        AperturaForm.ApriVenditaBanco(Me, IDDocumentoOS)
                        Me.Cursor = Cursors.Default
                    Case 10, 15
                        Me.Cursor = Cursors.WaitCursor
                        AperturaForm.ApriRegFattCarico(Me, IDDocumentoOS, intTipoDocumento)
                        Me.Cursor = Cursors.Default
                    Case 11
                        Me.Cursor = Cursors.WaitCursor
                        AperturaForm.ApriDDTDaFornitore(Me, IDDocumentoOS)
                        Me.Cursor = Cursors.Default

                End Select
            End If

        Catch ex As Exception
            ' Any error puts the cursor back and is shown in a message box.
            Me.Cursor = Cursors.Default
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Adds one row to DgScadenzeArt. intIDPromemoria holds a row index, not a reminder ID:
    ''' RowCount read before Rows.Add is used as the index of the row just added.
    ''' </summary>
    Sub InseriscInGridArticoli(strMsg As String, dteDataScadenzaArt As String, intIDArticolo As String, NgiorniRestanti As Integer)
        ' A height of 40 leaves room for the two-line text that Scad_Articoli builds.
        DgScadenzeArt.RowTemplate.Height = 40
        Dim intIDPromemoria As Integer = 0

        intIDPromemoria = DgScadenzeArt.RowCount
        DgScadenzeArt.Rows.Add()
        DgScadenzeArt.Item("idArt_", intIDPromemoria).Value = intIDArticolo
        DgScadenzeArt.Item("Articolo_", intIDPromemoria).Value = strMsg
        DgScadenzeArt.Item("DataScadenzaArt", intIDPromemoria).Value = dteDataScadenzaArt
        DgScadenzeArt.Item("NumAllaScadArt", intIDPromemoria).Value = NgiorniRestanti
        DgScadenzeArt.Refresh()
    End Sub
    ''' <summary>
    ''' Returns one row per article, lot and expiry date for articles with IDTipologiaArticolo 2,
    ''' where the lot still has stock left (loaded minus unloaded above zero), sorted by expiry. On
    ''' any failure it shows the error with the SQL text and returns an empty DataSet.
    ''' </summary>
    Function SQL_DSArtConScadenzeEGiacenza() As DataSet
        Dim dsArtConScadenzaEGiacenza As DataSet
        Dim ss As String = ""
        Try
            'Formatto le date
            Dim _dteDataCorrente As Date = dteDataCorrente.Date
            Dim datFinale As String

            ' The upper bound is strictly before today plus notice plus one day. With a notice of
            ' 30, the bound is today plus 31 days, so a lot expiring 30 days out is included and
            ' one at 31 is not.
            datFinale = " AND MovimentazioneArticoli.Scadenza IS NOT NULL  AND MovimentazioneArticoli.Scadenza < " & SqlDateLiteral(_dteDataCorrente.AddDays(NumGiorniPreavviso + 1))


            If ckboxLottiScaduti.Checked = False Then
                ' The lower bound to today is added only when expired lots are hidden; otherwise
                ' every earlier expiry is returned.
                datFinale = datFinale & " AND MovimentazioneArticoli.Scadenza >= " & SqlDateLiteral(_dteDataCorrente)
            End If

            ' Because Scadenza is in the GROUP BY, MIN(Scadenza) is just that expiry date. The
            ' HAVING clause drops lots whose loads and unloads cancel out. DiffDate is computed by
            ' the server, but Scad_Articoli works out the days again itself.
            ss = "SELECT DATEDIFF(day, " & SqlDateLiteral(_dteDataCorrente) & ", MovimentazioneArticoli.Scadenza) AS DiffDate, ARTICOLI.IDArticolo, ARTICOLI.Descrizione, MovimentazioneArticoli.SerialeLotto, " &
                "SUM(MovimentazioneArticoli.Caricato - MovimentazioneArticoli.Scaricato) AS Giacenza, MIN(MovimentazioneArticoli.Scadenza) AS Scadenza, SUM(MovimentazioneArticoli.Caricato) AS SommaCaricato, " &
                "SUM(MovimentazioneArticoli.Scaricato) AS SommaScaricato FROM MovimentazioneArticoli INNER JOIN " &
                     "ARTICOLI ON MovimentazioneArticoli.IDArticolo = ARTICOLI.IDArticolo WHERE MovimentazioneArticoli.SerialeLotto IS NOT NULL AND ARTICOLI.IDTipologiaArticolo = 2 " & datFinale &
                " GROUP BY ARTICOLI.Descrizione, ARTICOLI.IDArticolo, MovimentazioneArticoli.SerialeLotto, MovimentazioneArticoli.Scadenza HAVING SUM(MovimentazioneArticoli.Caricato - " &
                 "MovimentazioneArticoli.Scaricato) > 0 ORDER BY MovimentazioneArticoli.Scadenza"

            dsArtConScadenzaEGiacenza = cl._DataSet(ss, "MovimentazioneArticoli")


        Catch ex As Exception
            MessageBox.Show("Errore in SQL_DSArtConScadenzeEGiacenza:" & vbCrLf & ex.Message & vbCrLf & vbCrLf & ss)
            ' The empty DataSet has no tables, so the Tables(0) access in Scad_Articoli then
            ' throws and shows a second message there.
            dsArtConScadenzaEGiacenza = New DataSet
        End Try

        Return dsArtConScadenzaEGiacenza
    End Function

    Private Sub opzVisualizzaAlProssimoAvvio_CheckedChanged(sender As Object, e As EventArgs) Handles opzVisualizzaAlProssimoAvvio.CheckedChanged
        ' Every toggle is saved at once; there is no separate confirm step.
        _AggiornaMostraScadenza(opzVisualizzaAlProssimoAvvio.Checked)
    End Sub

    Private Sub DgScadenzeArt_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgScadenzeArt.CellDoubleClick
        VisualizzaArt()
    End Sub
    ''' <summary>
    ''' Opens the article from the current row's idArt_ cell, then highlights that row again.
    ''' </summary>
    Sub VisualizzaArt()
        If DgScadenzeArt.RowCount = 0 Then Exit Sub
        'ricavo il cnumero di riga della dataGrid
        Dim posCell As DataGridViewCell = DgScadenzeArt.CurrentCell
        Dim nColonna As Integer = posCell.ColumnIndex
        Dim nRiga As Integer = posCell.RowIndex
        Dim nRiga_Selez As Integer
        Dim intIDArticolo As Integer
        nRiga_Selez = DgScadenzeArt.CurrentRow.Index

        ' The row comes from the current cell; the column the user clicked does not matter.
        intIDArticolo = DgScadenzeArt.Item("idArt_", nRiga).Value

        'visualizzo il formcorretto

        Me.Cursor = Cursors.WaitCursor
        AperturaForm.ApriArticoloInAnagarafica(Me, intIDArticolo)
        Me.Cursor = Cursors.Default
        ' The count is checked again before touching Rows(0). Row 0 is deselected and the row that
        ' was current before the article form opened is selected again.
        If DgScadenzeArt.RowCount = 0 Then Exit Sub
        DgScadenzeArt.Rows(0).Selected = False
        DgScadenzeArt.Rows(nRiga_Selez).Selected = True
    End Sub
    Private Sub LinkVisualizza_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        VisualizzaDoc()
    End Sub
    ''' <summary>
    ''' Opens the document for the current incoming-payment row, choosing the form by the type code
    ''' in the IDTipoDoc column. Every error is dropped without a message.
    ''' </summary>
    Private Sub VisualizzaDoc()
        Try
            'se non ho una riga selezionata esco
            If dgScadenzeEntrata.RowCount = 0 Then Exit Sub
            'ricavo il numero di riga della dataGrid
            Dim posCell As DataGridViewCell = dgScadenzeEntrata.CurrentCell
            Dim nColonna As Integer = posCell.ColumnIndex
            Dim nRiga As Integer = posCell.RowIndex
            Dim nRiga_Selez As Integer
            Dim intIDDocumento As Integer
            Dim intTipoDoc As Integer
            nRiga_Selez = dgScadenzeEntrata.CurrentRow.Index
            ' On the placeholder row both cells are empty and convert to 0, so no case matches and
            ' nothing opens.
            intIDDocumento = dgScadenzeEntrata.Item(ncol_IDDocumento, nRiga).Value
            intTipoDoc = dgScadenzeEntrata.Item(ncol_IDTipoDoc, nRiga).Value
            Dim strTipoDoc As String = ModSQL_AggDocumenti.SQL_RicavaTipoFatt(intIDDocumento)
            'visualizzo il formcorretto
            Select Case intTipoDoc
                Case 1
                    AperturaForm.ApriDocumentoDiVendita(Me, intIDDocumento, 1, Nothing)
                Case 14
                    AperturaForm.ApriDocumentoDiVendita(Me, intIDDocumento, 14, Nothing)
                Case 2
                    AperturaForm.ApriDocumentoDiVendita(Me, intIDDocumento, 2, strTipoDoc)
                Case 12
                    AperturaForm.ApriDocumentoDiVendita(Me, intIDDocumento, 12, Nothing)
                Case 5
                    AperturaForm.ApriDocumentoDiVendita(Me, intIDDocumento, 5, Nothing)
                Case 6
                    AperturaForm.ApriDocumentoDiVendita(Me, intIDDocumento, 6, Nothing)
                Case 8
                    AperturaForm.ApriVenditaBanco(Me, intIDDocumento)
                Case 10
                    AperturaForm.ApriRegFattCarico(Me, intIDDocumento, intTipoDoc)
                Case 11
            End Select
            If dgScadenzeEntrata.RowCount = 0 Then Exit Sub
            dgScadenzeEntrata.Rows(0).Selected = False
            dgScadenzeEntrata.Rows(nRiga_Selez).Selected = True
        Catch ex As Exception
        End Try
    End Sub
    Private Sub lnkVisPagamenti_Click(sender As Object, e As EventArgs)
        VisualizzaScadenza()
    End Sub
    ''' <summary>
    ''' Sends the current incoming row on by its TipoScadenza text: appointments open the
    ''' appointment editor, Promemoria opens the account reminders for that party, and any other
    ''' text, including an empty cell, goes to visInserimentoPagamento.
    ''' </summary>
    Sub VisualizzaScadenza()
        If dgScadenzeEntrata.RowCount = 0 Then Exit Sub

        'ricavo il numero di riga della dataGrid
        Dim posCell As DataGridViewCell = dgScadenzeEntrata.CurrentCell
        Dim nColonna As Integer = posCell.ColumnIndex
        Dim nRiga As Integer = posCell.RowIndex
        Dim nRiga_Selez As Integer
        Dim intAppunt As Integer
        Dim strScad As String

        nRiga_Selez = dgScadenzeEntrata.CurrentRow.Index


        strScad = Trim(dgScadenzeEntrata.Item(ncol_TipoScadenza, nRiga).Value)
        If strScad = "ScadenzeAppuntamenti" Then
            'visualizzo il form appuntamento
            intAppunt = dgScadenzeEntrata.Item(ncol_IDAppuntamento, nRiga).Value
            ApriSkAppuntamento(Me, intAppunt)
        ElseIf strScad = "Promemoria" Then
            'visualzzo i promemoria
            intIDCliente = dgScadenzeEntrata.Item(ncol_IDAnagrafica, nRiga).Value
            ' The party ID is also left in intIDCliente before the dialog is given its own copy.
            Dim formPromCont As New PromemoriaConti
            formPromCont.Owner = Me
            formPromCont.Text = My.Application.Info.Title & " - Promemoria Conti"
            formPromCont.intIDAnagrafica = intIDCliente
            ' ShowDialog blocks, so the selection is restored below only after the dialog closes.
            formPromCont.ShowDialog()
        Else
            visInserimentoPagamento()
        End If
        If dgScadenzeEntrata.RowCount = 0 Then Exit Sub
        dgScadenzeEntrata.Rows(0).Selected = False
        dgScadenzeEntrata.Rows(nRiga_Selez).Selected = True
    End Sub
    ''' <summary>
    ''' Loads the planning row with the given ID and opens the appointment form in edit mode, filled
    ''' with its values. The frm parameter is not read; the owner is always this form.
    ''' </summary>
    Sub ApriSkAppuntamento(ByVal frm As Form, ByVal intIDAppuntamento As Integer)
        Dim sq As String
        sq = "SELECT * FROM TabPlanning WHERE IDPlanning ='" & intIDAppuntamento & "'"
        Dim ds As DataSet = cl._DataSet(sq, "TabPlanning")
        Dim strOraInizio As String
        Dim strOraFine As String
        Dim strDataApp As String
        Dim strDescrizione As String
        Dim intRisorsa As Integer
        Dim intAttività As Integer
        With ds
            ' If several rows come back, the last one wins. If none come back, the strings stay
            ' Nothing and the IDs stay 0, but the form still opens.
            For k As Integer = 0 To .Tables(0).Rows.Count - 1
                intRisorsa = .Tables(0).Rows(k).Item("IDRisorsa")
                intAttività = .Tables(0).Rows(k).Item("IDAttivitàEvento")
                strDescrizione = .Tables(0).Rows(k).Item("DescrAttivitàDaSvolgere").ToString
                ' The date and times are converted to strings implicitly, using the current
                ' culture.
                strDataApp = .Tables(0).Rows(k).Item("Data")
                strOraInizio = .Tables(0).Rows(k).Item("OraInizio")
                strOraFine = .Tables(0).Rows(k).Item("OraFine")
            Next
        End With

        Dim skDatiAp As New frmInsertUpdateAppunt
        With skDatiAp
            .Owner = Me
            .FormChiamante = Me.Name
            ' "Modifica" together with _intIDPlanning below points the form at the existing
            ' appointment instead of creating a new one.
            ._Tipologia = "Modifica"
            .TipoVisualizzazione = "Giornaliero"

            .cmbOraInizio.Text = strOraInizio
            .cmbOraFine.Text = strOraFine
            ._strOraInizioPG = strOraInizio
            ._strOraFinePG = strOraFine
            ._intiDRisorsa = intRisorsa
            ._intIDAttivitàEvento = intAttività
            ._contaCelleSelezionate = 0

            .txtDescrAttivitàEvento.Text = strDescrizione
            ._intIDPlanning = intIDAppuntamento
            ' The first and last date are the same, so the edit covers that single day.
            ._strPrimaData = strDataApp
            ._strUltimaData = strDataApp

            .ShowDialog()

        End With

    End Sub

End Class
