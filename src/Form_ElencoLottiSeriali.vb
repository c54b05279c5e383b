Public Class Form_ElencoLottiSeriali
    ''' <summary>
    ''' Article whose lots or serials are listed. It is passed to every DSLOttiSeriali call and used
    ''' as the IDarticolo filter in the committed-quantity query.
    ''' </summary>
    Dim intID_Art As Integer
    ''' <summary>
    ''' Selects the mode: 2 gives lots and 3 gives serials. With any other value no list is loaded
    ''' and the grid stays unbound.
    ''' </summary>
    Dim intID_TipologiaArt As Integer
    Dim intID_TipoDoc As Integer
    ''' <summary>
    ''' Name of the calling form. AggiungiInForm switches on it to choose which Owner controls
    ''' receive the choice, so it must name the type that Owner really is.
    ''' </summary>
    Dim strFormChiamante As String
    ''' <summary>
    ''' Replaced on every reload. The grid binds to its "ARTICOLI" table.
    ''' </summary>
    Dim DSElencoLottiSeriali As DataSet
    ''' <summary>
    ''' Mirrors opzVisFornitori and is passed to DSLOttiSeriali as the flag asking for rows split by
    ''' supplier.
    ''' </summary>
    Dim bitVisCarichiFornitori As Boolean

    Private Sub Form_ElencoLottiSeriali_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' Focus starts in the filter box, so typing filters the list at once.
        Me.ActiveControl = txtLottoSeriale
    End Sub
    ''' <summary>
    ''' Must run before the user picks a row. It stores the article, type and caller that
    ''' FiltraLottoSeriale and AggiungiInForm read later, prepares the columns for the per-supplier
    ''' view, and loads the list with an empty filter. It does not call CalcolaQtaimpegata, so
    ''' committed quantity and difference are filled only after FiltraLottoSeriale runs.
    ''' </summary>
    Public Sub InizializzaForm(intIDart As Integer, intIDTipologiaArt As Integer, intIDTipoDoc As Integer, strDescrArt As String, NomeFormChiamante As String)
        Dim bitRaggruppaPerScadenza As Integer

        intID_Art = intIDart
        intID_TipologiaArt = intIDTipologiaArt
        intID_TipoDoc = intIDTipoDoc
        strFormChiamante = NomeFormChiamante

        txtIDArticolo.Text = intID_Art
        txtIDTipologiaArt.Text = intID_TipologiaArt
        txtDescrizione.Text = Trim(strDescrArt)

        ' The grouping checkbox is hidden and unchecked in the designer, so this is normally 0.
        ' DSLOttiSeriali receives it as a 0/1 flag.
        If opzRaggruppaPerDataScad.Checked Then bitRaggruppaPerScadenza = 1 Else bitRaggruppaPerScadenza = 0

        ' Restores the saved state, keyed by control name and form name.
        ' CkGiacenzaMinoreZero_Click writes the same key. Setting Checked from code does not raise
        ' Click, so no extra reload happens here.
        CkGiacenzaMinoreZero.Checked = _VisStatoCheckBox(CkGiacenzaMinoreZero.Name, Me.Name)

        'carica i seriali / lotti per IdArticolo
        opzVisFornitori.Checked = True 'segnala che i carichi devono essere visibili agrupati per fornitore
        ' The per-supplier view is forced on at every opening.
        bitVisCarichiFornitori = True

        'imposta la visualizzazione del tipo di fornitore
        dgElencoSerialiLotti.Columns("IdForRiferimento_").DataPropertyName = "IdFornitoreRiferimento"
        dgElencoSerialiLotti.Columns("NomeFornitoreRiferimento_").DataPropertyName = "NomeFornitoreRiferimento"
        dgElencoSerialiLotti.Columns("NomeFornitoreRiferimento_").Visible = True
        dgElencoSerialiLotti.Columns("Fornitore").Visible = False
        ' NotSet applies only to this first load; FiltraLottoSeriale switches the column to Fill,
        ' so its width changes after the first filter.
        dgElencoSerialiLotti.Columns("SerialeLotto").AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.NotSet
        dgElencoSerialiLotti.Columns("SerialeLotto").Width = 100

        ' DSLOttiSeriali takes positional arguments: the article, the filter text (empty here),
        ' the type 2 or 3, the supplier-split flag, the grouping flag, and whether rows with stock
        ' below zero are included.
        If intIDTipologiaArt = 2 Then
            lblNumSerLotto.Text = "Codice Lotto"
            dgElencoSerialiLotti.Columns("SerialeLotto").HeaderText = "Lotto"
            dgElencoSerialiLotti.Columns("Scadenza").Visible = True
            DSElencoLottiSeriali = DSLOttiSeriali(intIDart, "", False, "", "", Nothing, 2, 0, bitVisCarichiFornitori, bitRaggruppaPerScadenza, CkGiacenzaMinoreZero.Checked)
            ' With column generation off, only the designer columns appear, each bound through
            ' DataPropertyName. qta_impegnata and ColDifferenza have no DataPropertyName, so they
            ' stay unbound for CalcolaQtaimpegata to write.
            dgElencoSerialiLotti.AutoGenerateColumns = False
            dgElencoSerialiLotti.DataSource = DSElencoLottiSeriali
            dgElencoSerialiLotti.DataMember = "ARTICOLI"
        ElseIf intIDTipologiaArt = 3 Then
            ' Serial branch: the same load with type 3, and the label and header renamed for
            ' serial numbers.
            lblNumSerLotto.Text = "Numero Seriale"
            dgElencoSerialiLotti.Columns("SerialeLotto").HeaderText = "Num. Seriale"
            dgElencoSerialiLotti.Columns("Scadenza").Visible = True
            DSElencoLottiSeriali = DSLOttiSeriali(intIDart, "", False, "", "", Nothing, 3, 0, bitVisCarichiFornitori, bitRaggruppaPerScadenza, CkGiacenzaMinoreZero.Checked)
            dgElencoSerialiLotti.AutoGenerateColumns = False
            dgElencoSerialiLotti.DataSource = DSElencoLottiSeriali
            dgElencoSerialiLotti.DataMember = "ARTICOLI"
        End If
    End Sub
    ''' <summary>
    ''' Focus and leave handlers pair YellowColor and WhiteColor on the same box.
    ''' </summary>
    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub
    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub
    Private Sub txtLottoSeriale_GotFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.GotFocus
        YellowColor(txtLottoSeriale)
    End Sub
    Private Sub txtLottoSeriale_LostFocus(sender As Object, e As EventArgs) Handles txtLottoSeriale.LostFocus
        WhiteColor(txtLottoSeriale)
    End Sub
    Private Sub dgLottiSeriali_CellClick(sender As Object, e As DataGridViewCellEventArgs)

        If dgElencoSerialiLotti.RowCount <> Nothing Then

            If dgElencoSerialiLotti.Columns("Elimina").Selected = True Then
                If MessageBox.Show("Vuoi eliminare l'elemento selezionato?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim row As DataGridViewCell = dgElencoSerialiLotti.CurrentCell
                    Dim intRow As Integer = row.RowIndex
                    Dim intColumn As Integer = row.ColumnIndex

                    dgElencoSerialiLotti.Rows.RemoveAt(intRow)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' RowCount is compared with Nothing, the Integer default 0. On an empty grid the double-click
    ''' does nothing and the form stays open. Otherwise the current row is copied to the caller and
    ''' the form closes.
    ''' </summary>
    Private Sub dgElencoSerialiLotti_DoubleClick(sender As Object, e As EventArgs) Handles dgElencoSerialiLotti.DoubleClick
        If dgElencoSerialiLotti.RowCount <> Nothing Then
            AggiungiInForm()
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Reads the current row and maps DBNull to Nothing, 0 or "". It then writes the values into
    ''' controls of Owner picked by strFormChiamante. The caller must set Owner to a form of the
    ''' named type, or the CType casts throw.
    ''' </summary>
    Sub AggiungiInForm()


        Dim strLottoSeriale As String
        Dim strscadenza As String
        Dim strDataProduzioneLotto As String
        Dim strFornitore As String
        Dim strFornitoreRif As String
        Dim SngGiacenza As Single
        Dim intIDFornitore As Integer = 0
        Dim intIDFornitoreRif As Integer = 0
        Dim intCodProduzione As Integer = 0

        ' The current row decides what is copied, not the clicked position. With CellSelect it is
        ' the row holding the selected cell.
        Dim intRowId As Integer = dgElencoSerialiLotti.CurrentRow.Index
        If dgElencoSerialiLotti.Item("DataProdLotto_", intRowId).Value Is DBNull.Value Then
            strDataProduzioneLotto = Nothing
        Else
            strDataProduzioneLotto = dgElencoSerialiLotti.Item("DataProdLotto_", intRowId).Value
        End If

        If dgElencoSerialiLotti.Item("colCodProd", intRowId).Value Is DBNull.Value Then
            ' Nothing assigned to an Integer gives 0, so a missing production code reaches
            ' Form_CaricaSerialiLotti as "0".
            intCodProduzione = Nothing
        Else
            intCodProduzione = dgElencoSerialiLotti.Item("colCodProd", intRowId).Value
        End If


        ' Lots read the expiry with no DBNull branch, so each lot row is expected to carry one.
        ' Serials may lack it and then pass Nothing.
        If intID_TipologiaArt = 2 Then
            strLottoSeriale = dgElencoSerialiLotti.Item("SerialeLotto", intRowId).Value
            ' Stock is only passed on to Form_CaricaSerialiLotti and RettificaGiacenza, formatted
            ' to two decimals.
            SngGiacenza = dgElencoSerialiLotti.Item("Giacenza", intRowId).Value
            strscadenza = dgElencoSerialiLotti.Item("Scadenza", intRowId).Value

        ElseIf intID_TipologiaArt = 3 Then
            strLottoSeriale = dgElencoSerialiLotti.Item("SerialeLotto", intRowId).Value
            SngGiacenza = dgElencoSerialiLotti.Item("Giacenza", intRowId).Value

            If dgElencoSerialiLotti.Item("Scadenza", intRowId).Value Is DBNull.Value Then
                strscadenza = Nothing
            Else
                strscadenza = dgElencoSerialiLotti.Item("Scadenza", intRowId).Value
            End If
        End If
        ' Supplier values are read only when VerificaFormAperto reports one of these form names,
        ' whichever form is the caller. Otherwise the IDs stay 0 and the names stay Nothing, which
        ' the target text boxes show as empty. Or evaluates all five checks.
        If VerificaFormAperto("Form_FattCaricoMagazzino") Or VerificaFormAperto("FormInsLottiSerialiArtAssembl") _
          Or VerificaFormAperto("VBTouch_Screen") Or VerificaFormAperto("Form_Documenti") Or VerificaFormAperto("Scarica") Then
            ' DBNull maps to 0 for supplier IDs and to "" for supplier names.
            If dgElencoSerialiLotti.Item("IDAnagrafica", intRowId).Value Is DBNull.Value Then
                intIDFornitore = 0
            Else
                intIDFornitore = dgElencoSerialiLotti.Item("IDAnagrafica", intRowId).Value
            End If

            If dgElencoSerialiLotti.Item("Fornitore", intRowId).Value Is DBNull.Value Then
                strFornitore = ""
            Else
                strFornitore = dgElencoSerialiLotti.Item("Fornitore", intRowId).Value
            End If

            If dgElencoSerialiLotti.Item("IdForRiferimento_", intRowId).Value Is DBNull.Value Then
                intIDFornitoreRif = 0
            Else
                intIDFornitoreRif = dgElencoSerialiLotti.Item("IdForRiferimento_", intRowId).Value
            End If

            If dgElencoSerialiLotti.Item("NomeFornitoreRiferimento_", intRowId).Value Is DBNull.Value Then
                strFornitoreRif = ""
            Else
                strFornitoreRif = dgElencoSerialiLotti.Item("NomeFornitoreRiferimento_", intRowId).Value
            End If
        End If

        ' VB Case blocks do not fall through. "Form_Articoli" and any unknown caller name
        ' therefore copy nothing, yet the form still closes.
        Select Case strFormChiamante
            Case "Form_InsSerialiLotti_InProduzione"
                CType(Owner, Form_InsSerialiLotti_InProduzione).txtLottoSeriale.Text = strLottoSeriale
                CType(Owner, Form_InsSerialiLotti_InProduzione).txtDataScadenza.Text = strscadenza
                CType(Owner, Form_InsSerialiLotti_InProduzione).txtDataProdLotto.Text = strDataProduzioneLotto
            Case "InsDataScadLotto"
                CType(Owner, InsDataScadLotto).txtLottoSeriale.Text = strLottoSeriale

                ' The caller's label text picks the date: exactly "Data Prod. Lotto" receives the
                ' production date, and any other text receives the expiry.
                If CType(Owner, InsDataScadLotto).lblTipoData.Text = "Data Prod. Lotto" Then
                    CType(Owner, InsDataScadLotto).txtDataScadenza.Text = strDataProduzioneLotto 'data di produzione lotto
                Else
                    CType(Owner, InsDataScadLotto).txtDataScadenza.Text = strscadenza
                End If
            Case "FormSpostaTraMagazzini"
                CType(Owner, FormSpostaTraMagazzini).txtSerialeLotto.Text = strLottoSeriale
                CType(Owner, FormSpostaTraMagazzini).txtDataScadenza.Text = strscadenza
            Case "Form_Articoli"
            Case "Carico"
                CType(Owner, Carico).txtLottoSeriale.Text = strLottoSeriale
                CType(Owner, Carico).txtDataScadenza.Text = strscadenza
                CType(Owner, Carico).txtDataProdLotto.Text = strDataProduzioneLotto
            Case "Scarica"
                CType(Owner, Scarica).txtLottoSeriale.Text = strLottoSeriale
                CType(Owner, Scarica).txtDataScadenza.Text = strscadenza
                CType(Owner, Scarica).txtIDFornitore.Text = intIDFornitore
                CType(Owner, Scarica).txtFornitore.Text = strFornitore
                CType(Owner, Scarica).txtIDFornitoreRif.Text = intIDFornitoreRif
                CType(Owner, Scarica).txtFornitoreRif.Text = strFornitoreRif
                CType(Owner, Scarica).txtDataProdLotto.Text = strDataProduzioneLotto
            Case "Form_CaricaSerialiLotti"
                'assegno il covide a barre del lotto/seriale selezionato
                CType(Owner, Form_CaricaSerialiLotti).txtCodProduzione.Text = intCodProduzione
                CType(Owner, Form_CaricaSerialiLotti).txtLottoSeriale.Text = strLottoSeriale
                CType(Owner, Form_CaricaSerialiLotti).txtDataScadenza.Text = strscadenza
                ' For example, a stock of 12.5 becomes "Giacenza: 12.50", with the separators of
                ' the current culture.
                CType(Owner, Form_CaricaSerialiLotti).lblGiacenza.Text = "Giacenza: " & FormatNumber(SngGiacenza, 2)
                CType(Owner, Form_CaricaSerialiLotti).txtGiacenzaLottoSeriale.Text = FormatNumber(SngGiacenza, 2)
                CType(Owner, Form_CaricaSerialiLotti).txtIDFornitore.Text = intIDFornitore
                CType(Owner, Form_CaricaSerialiLotti).txtFornitore.Text = strFornitore
                CType(Owner, Form_CaricaSerialiLotti).txtIDFornitoreRif.Text = intIDFornitoreRif
                CType(Owner, Form_CaricaSerialiLotti).txtFornitoreRif.Text = strFornitoreRif
                CType(Owner, Form_CaricaSerialiLotti).txtDataProdLotto.Text = strDataProduzioneLotto
                ' Focus moves to the caller's quantity box so the amount can be typed next.
                CType(Owner, Form_CaricaSerialiLotti).txtQta.Focus()
            Case "RettificaGiacenza"
                CType(Owner, RettificaGiacenza).txtLottoSeriale.Text = strLottoSeriale
                CType(Owner, RettificaGiacenza).txtDataScadenza.Text = strscadenza
                CType(Owner, RettificaGiacenza).txtGiacenzaLottoSeriale.Text = FormatNumber(SngGiacenza, 2)
                CType(Owner, RettificaGiacenza).txtDataProdLotto.Text = strDataProduzioneLotto
        End Select
    End Sub
    ''' <summary>
    ''' Every keystroke reloads the list and recomputes committed quantities, one query per grid
    ''' row.
    ''' </summary>
    Private Sub txtLottoSeriale_TextChanged(sender As Object, e As EventArgs) Handles txtLottoSeriale.TextChanged
        FiltraLottoSeriale()
    End Sub
    ''' <summary>
    ''' This is the reload shared by the filter box and the checkboxes. It sets the column bindings
    ''' for the supplier mode, queries DSLOttiSeriali with the trimmed filter, rebinds the grid,
    ''' then fills committed quantity and difference.
    ''' </summary>
    Sub FiltraLottoSeriale()
        Dim strLottoSeriale As String
        Dim bitRaggruppaPerScadenza As Integer

        If opzRaggruppaPerDataScad.Checked Then bitRaggruppaPerScadenza = 1 Else bitRaggruppaPerScadenza = 0
        ' Leading and trailing spaces never reach the query.
        strLottoSeriale = Trim(txtLottoSeriale.Text)

        'carica i seriali / lotti per IdArticolo
        If opzVisFornitori.Checked = True Then  'filtra i carichi agrupati per fornitore
            'imposta la visualizzazione del tipo di fornitore
            dgElencoSerialiLotti.Columns("IdForRiferimento_").DataPropertyName = "IdFornitoreRiferimento"
            dgElencoSerialiLotti.Columns("NomeFornitoreRiferimento_").DataPropertyName = "NomeFornitoreRiferimento"
            dgElencoSerialiLotti.Columns("NomeFornitoreRiferimento_").Visible = True
            dgElencoSerialiLotti.Columns("Fornitore").Visible = False
            dgElencoSerialiLotti.Columns("SerialeLotto").AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
            dgElencoSerialiLotti.Columns("SerialeLotto").Width = 100
            ' Kept equal to opzVisFornitori.Checked because DSLOttiSeriali receives this flag, not
            ' the checkbox.
            bitVisCarichiFornitori = True
        Else
            'imposta la visualizzazione del tipo di fornitore
            dgElencoSerialiLotti.Columns("IDAnagrafica").DataPropertyName = "IDAnagraficaFornitore"
            dgElencoSerialiLotti.Columns("Fornitore").DataPropertyName = "UltimoFornitore"
            dgElencoSerialiLotti.Columns("Fornitore").Visible = True
            dgElencoSerialiLotti.Columns("NomeFornitoreRiferimento_").Visible = False
            dgElencoSerialiLotti.Columns("SerialeLotto").AutoSizeMode = Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
            ' Without the supplier split, the grid shows the last supplier instead of the
            ' reference supplier. The reference bindings are still set so CalcolaQtaimpegata can
            ' read IdForRiferimento_.
            bitVisCarichiFornitori = False

            dgElencoSerialiLotti.Columns("IdForRiferimento_").DataPropertyName = "IdFornitoreRiferimento"
            dgElencoSerialiLotti.Columns("NomeFornitoreRiferimento_").DataPropertyName = "NomeFornitoreRiferimento"
        End If

        If intID_TipologiaArt = 2 Then
            lblNumSerLotto.Text = "Codice Lotto"
            dgElencoSerialiLotti.Columns("SerialeLotto").HeaderText = "Lotto"
            dgElencoSerialiLotti.Columns("Scadenza").Visible = True
            DSElencoLottiSeriali = DSLOttiSeriali(intID_Art, "", False, strLottoSeriale, "", Nothing, 2, 0, bitVisCarichiFornitori, bitRaggruppaPerScadenza, CkGiacenzaMinoreZero.Checked)
            dgElencoSerialiLotti.AutoGenerateColumns = False
            dgElencoSerialiLotti.DataSource = DSElencoLottiSeriali
            dgElencoSerialiLotti.DataMember = "ARTICOLI"


        ElseIf intID_TipologiaArt = 3 Then
            lblNumSerLotto.Text = "Numero Seriale"
            dgElencoSerialiLotti.Columns("SerialeLotto").HeaderText = "Num. Seriale"
            ' In serial mode the expiry column is hidden but stays bound, so CalcolaQtaimpegata
            ' and AggiungiInForm can still read it.
            dgElencoSerialiLotti.Columns("Scadenza").Visible = False
            DSElencoLottiSeriali = DSLOttiSeriali(intID_Art, "", False, strLottoSeriale, "", Nothing, 3, 0, bitVisCarichiFornitori, bitRaggruppaPerScadenza, CkGiacenzaMinoreZero.Checked)
            dgElencoSerialiLotti.AutoGenerateColumns = False
            dgElencoSerialiLotti.DataSource = DSElencoLottiSeriali
            dgElencoSerialiLotti.DataMember = "ARTICOLI"
        End If

        ' Must come after the rebind. The new DataSource rebuilds the rows, so the unbound
        ' quantity and difference must be written again.
        CalcolaQtaimpegata()

    End Sub
    ''' <summary>
    ''' A new query is needed because the supplier-split flag is one of the DSLOttiSeriali
    ''' arguments.
    ''' </summary>
    Private Sub opzVisFornitori_Click(sender As Object, e As EventArgs) Handles opzVisFornitori.Click
        FiltraLottoSeriale()
    End Sub
    Private Sub opzRaggruppaPerDataScad_Click(sender As Object, e As EventArgs) Handles opzRaggruppaPerDataScad.Click
        FiltraLottoSeriale()
    End Sub
    Private Sub dgElencoSerialiLotti_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgElencoSerialiLotti.CellFormatting

    End Sub

    ''' <summary>
    ''' For each grid row, sums QtaDaConsegnare over document type 5 rows in TabDocumenti_Dettaglio
    ''' that match the article, lot, expiry and production date. In per-supplier mode the reference
    ''' supplier must match too. It writes the sum to qta_impegnata and stock minus that sum to
    ''' ColDifferenza.
    ''' </summary>
    Sub CalcolaQtaimpegata()
        Try

            Dim Lotto As String
            Dim Scadenza As String
            Dim DataProdLotto As String
            Dim intIdFornitore As Integer
            Dim strSqlq As String
            Dim x As Integer = 0
            Dim DeclQtaImpegnata As Decimal

            ' Rows are handled in order. Any exception leaves through the empty Catch, so the
            ' failing row and every row after it get no committed quantity.
            While x <> dgElencoSerialiLotti.RowCount

                Dim StrSqlSelectWhere As New Text.StringBuilder
                Dim StrSqlGroupBy As New Text.StringBuilder

                Lotto = dgElencoSerialiLotti.Item("SerialeLotto", x).Value.ToString
                ' The expiry is turned into the short-date text of the current culture before it
                ' goes into the query.
                Scadenza = If(IsDate(dgElencoSerialiLotti.Item("Scadenza", x).Value.ToString), CDate(dgElencoSerialiLotti.Item("Scadenza", x).Value.ToString).ToShortDateString, "")
                DataProdLotto = dgElencoSerialiLotti.Item("DataProdLotto_", x).Value.ToString
                ' Read on every row, but used only when the supplier split is on.
                intIdFornitore = If(IsDBNull(dgElencoSerialiLotti.Item("IdForRiferimento_", x).Value), 0, dgElencoSerialiLotti.Item("IdForRiferimento_", x).Value)

                'creo la strringa in base alla visualizzazione dei fornitori
                If opzVisFornitori.Checked Then
                    ' Per-supplier mode adds the supplier to both the filter and the grouping, so
                    ' each sum covers one reference supplier.
                    StrSqlSelectWhere.Append("AND (IdFornitoreRiferimento = " & intIdFornitore & ")")
                    StrSqlGroupBy.Append(", IdFornitoreRiferimento ")
                End If

                ' A production date becomes an equality test with quotes doubled. A missing one
                ' becomes IS NULL, because equality with NULL never matches in SQL.
                If Len2(DataProdLotto) Then StrSqlSelectWhere.Append(" AND (DataProduzioneLotto = N'" & Replace(DataProdLotto, "'", "''") & "')") Else StrSqlSelectWhere.Append(" AND (DataProduzioneLotto IS NULL)")

                ' The filters sit in HAVING on grouped columns, so they choose among groups after
                ' grouping rather than among single rows.
                strSqlq = " SELECT SUM(QtaDaConsegnare) AS [Qtà impegnata] " &
                        " FROM TabDocumenti_Dettaglio  " &
                        " GROUP BY IDTipoDocumento, SerialeLotto, Scadenza, DataProduzioneLotto, IDTipoDocumento, IDarticolo  " & StrSqlGroupBy.ToString.Substring(0) &
                        " HAVING  (SerialeLotto = N'" & Replace(Lotto, "'", "''") & "')" &
                        If(Len(Scadenza) > 0, " AND (Scadenza = N'" & Scadenza & "') ", " AND (Scadenza IS NULL) ") &
                        " AND (IDTipoDocumento = 5)" &
                        " AND (IDarticolo = " & intID_Art & ") " & StrSqlSelectWhere.ToString.Substring(0)

                ' The scalar result is stored as a Decimal before it goes into the grid cell.
                DeclQtaImpegnata = cl._sqlScalar_dbl(strSqlq)
                ' Example: stock 10 and committed 3.5 give a difference of 6.50 in N2 format. A
                ' negative difference means more is committed than is in stock.
                dgElencoSerialiLotti.Item("qta_impegnata", x).Value = DeclQtaImpegnata

                'calcola la differenza (qta disponibile nella riga - qta impegantata)
                dgElencoSerialiLotti.Item("ColDifferenza", x).Value = dgElencoSerialiLotti.Item("Giacenza", x).Value - dgElencoSerialiLotti.Item("qta_impegnata", x).Value
                x += 1
            End While
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Same guard and sequence as the double-click: nothing on an empty grid, otherwise copy the
    ''' row and close.
    ''' </summary>
    Private Sub btnSeleziona_Click(sender As Object, e As EventArgs) Handles btnSeleziona.Click
        If dgElencoSerialiLotti.RowCount <> Nothing Then
            AggiungiInForm()
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Reloads with the new setting, then saves it under the same control and form key that
    ''' InizializzaForm reads at the next opening.
    ''' </summary>
    Private Sub CkGiacenzaMinoreZero_Click(sender As Object, e As EventArgs) Handles CkGiacenzaMinoreZero.Click
        Dim bitVis As Boolean

        FiltraLottoSeriale()

        ' Click fires after the check state has toggled, so Checked already holds the new value.
        If CkGiacenzaMinoreZero.Checked Then bitVis = True Else bitVis = False
        _Agg_StatoCheckBox(CkGiacenzaMinoreZero.Name, Me.Name, bitVis)
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub opzVisCodProduzione_Click(sender As Object, e As EventArgs)
        FiltraLottoSeriale()
    End Sub
End Class
