Partial Public Class Form_SituazioniScorte
    Inherits System.Windows.Forms.Form

#Region "Dichiarazione variabili"

#End Region

#Region "Gestione articoli scorte/fabbisogni"

    ''' <summary>
    ''' Works only when the double-clicked current cell sits in the col_ModArticolo2 column. It
    ''' reads IDArticolo2 from that row and checks that the article still exists in ARTICOLI. It
    ''' then checks privilege 3 for the connected user and opens Form_Articoli modally, filtered on
    ''' that article.
    ''' </summary>
    Private Sub dgAndamentoScorte_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgAndamentoScorte.CellDoubleClick


        Dim columns As Integer
        Dim row As Integer
        Dim chiave As Integer
        Dim idteoricoporzione As Integer
        '******************************************************
        'DESCRIZIONE: Apre la maschera articoli tramite chiave
        'primaria selezionata nell'andamento scorte.
        '******************************************************

        If dgAndamentoScorte.Rows.Count = 0 Then
            Exit Sub
        End If

        'numero della colonna
        With dgAndamentoScorte.CurrentCell
            columns = .ColumnIndex
            row = .RowIndex
        End With

        Dim numcol As Integer

        'Modifica Articolo
        numcol = FnumCol(dgAndamentoScorte, "col_ModArticolo2")
        If columns = numcol Then
            chiave = dgAndamentoScorte.Item("IDArticolo2", row).Value
            ' A zero key means the row carries no article, so there is nothing to open.
            If chiave = 0 Then
                Exit Sub
            End If

            'apro la form Articoli e filtro l'articolo
            'per la modifica
            If idteoricoporzione = 99 Then Exit Sub
            Dim RigaCorrente As Integer = dgAndamentoScorte.CurrentRow.Index
            ' The grid can still show an article whose ARTICOLI record has since been deleted. A
            ' count of zero stops here with a message instead of opening an empty record.
            If cl._sqlScalar_int("SELECT COUNT(*) FROM ARTICOLI WHERE IDArticolo = '" & chiave & "'", Nothing) <= 0 Then
                MessageBox.Show("L'articolo non è più disponibile.", "Articolo inesistente", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim frm As New Form_Articoli

            'controllo privilegi
            If verificaPrivilegi(3, intIDUtenteConnesso) = False Then
                Exit Sub
            End If
            frm.Text = "Anagrafica Articoli" & " - " & My.Application.Info.Title
            frm.Owner = Me
            ' The steps run in this order: AttivaFiltroInCmb is 0 while PopolaComboBox fills the
            ' combos, and it is set back to 1 before the warehouse settings and the article filter
            ' are applied.
            frm.AttivaFiltroInCmb = 0
            frm.PopolaComboBox()
            frm.AttivaFiltroInCmb = 1
            frm.ImpostazioniInizialiMagazzino(chiave)
            frm.FIltraArticolo(chiave)

            frm.MOdalitaMOdificaInDocumento()
            ' ShowDialog blocks until the article form closes; the grid is not reloaded
            ' afterwards, so edits show only after the next filter.
            frm.ShowDialog()

        End If

    End Sub

    Private Sub btnApriDlgAnagrafica_Click(sender As Object, e As EventArgs) Handles btnApriDlgAnagrafica.Click
        ' Opens the search with no starting text.
        ApriDLgRicerca(Nothing)
    End Sub

    Public Sub ApriDLgRicerca(strCarattere As String)
        ' Only one search dialog may be open, so a second request while dlgAnagrafica is open is
        ' ignored; intElementoSel is reset before each new dialog.
        If VerificaFormAperto("dlgAnagrafica") = True Then Exit Sub
        intElementoSel = 0
        VisualizzaFormDlgAnagrafica(strCarattere)
    End Sub

    Public Sub VisualizzaFormDlgAnagrafica(strCarattere As String)
        '*********************************************
        ' Descrizione: 	apre la form in modalita dialog per
        ' 				la ricerca dei clienti e fornitori
        ' 				nei documenti
        '*********************************************

        Dim FRMdlgAnagrafica As New dlgAnagrafica
        ' The typed character seeds the search box, and the caret goes to its end so the next
        ' keystrokes append to it.
        FRMdlgAnagrafica.txtCercaXRagSociale.Text = strCarattere & ""
        FRMdlgAnagrafica.txtCercaXRagSociale.SelectionStart = FRMdlgAnagrafica.txtCercaXRagSociale.Text.Length
        'ricavo la X dell'oggetto passato
        Dim CoordinataX As String
        Dim CoordinataY As String
        Dim Larghezza As Integer

        'ricavo le coordinate
        With txtFornitore
            ' The dialog is placed at the coordinates returned for txtFornitore and made as wide
            ' as that box and 300 pixels high.
            CoordinataX = Recuperacoordinate_Oggetto(txtFornitore, "X")
            CoordinataY = Recuperacoordinate_Oggetto(txtFornitore, "Y")
            Larghezza = .Width
        End With

        'ridimensiono la dlgAnagrafica
        FRMdlgAnagrafica.ClientSize = New Size(Larghezza, 300)

        'sposto la DlgAnagrafica
        FRMdlgAnagrafica.Owner = Me
        ' CoordinataX and CoordinataY are strings, converted implicitly to Integer by the Point
        ' constructor.
        FRMdlgAnagrafica.Location = New Point(CoordinataX, CoordinataY)
        'rendendo invisibili alcune colonne diminuisco la grandezza
        FRMdlgAnagrafica.Visualizza(Me, 0, 2, "Rag Sociale")
        ' Show is non-modal, so this method returns at once and the chosen supplier is not read
        ' here.
        FRMdlgAnagrafica.Show()

    End Sub

    ''' <summary>
    ''' KeyDown runs before KeyPress, so Backspace clears both the name and the ID. It then
    ''' refilters the situation grid with no supplier filter before KeyPress can see the key.
    ''' </summary>
    Private Sub txtFornitore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFornitore.KeyDown

        '**************************************************
        'DESCRIZIONE: permette la cancellazione del cliente
        'selezionato premendo il backspace(canc)
        '****************************************************

        Select Case e.KeyCode
            Case Keys.Back  'Backspace
                txtFornitore.Text = Nothing
                txtIDFornitore.Text = Nothing
                FiltraSituazioneScorte()
        End Select
    End Sub


    Private Sub txtFornitore_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFornitore.KeyPress
        ' Backspace is already handled in KeyDown and a space never opens the search; any other
        ' character opens the dialog seeded with it.
        If e.KeyChar <> Convert.ToChar(Keys.Back) AndAlso e.KeyChar <> Convert.ToChar(Keys.Space) Then
            ApriDLgRicerca(e.KeyChar)
        End If
    End Sub


    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click
        opzAdOggi.BackColor = Color.Transparent
        opzAdOggi.ForeColor = Color.Black

        ' The selected option is shown in the colour (44,149,207) with white text. Picking dates
        ' only shows the date panel; the query runs when btnCercaPerDate is pressed.
        opzDate.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzDate.ForeColor = Color.White

        panDateRicerca.Visible = True
    End Sub

    Private Sub opzAdOggi_Click(sender As Object, e As EventArgs) Handles opzAdOggi.Click

        opzAdOggi.BackColor = Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(207, Byte), Integer))
        opzAdOggi.ForeColor = Color.White

        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        panDateRicerca.Visible = False

        ' Returning to the to-today view refilters at once, but only when bitAvviaFiltro is True.
        If bitAvviaFiltro = True Then
            FiltraAndamentoScorte()
        End If
    End Sub

    Public Sub SelezionaRicercaDate()

        ' The picker texts are converted into DataInizio and DataFine. FiltraAndamentoScorte reads
        ' these shared values for its date clause, so they must be set before it runs.
        DataInizio = dteDataInizio.Text
        DataFine = dteDataFine.Text

        If DataInizio = Date.MinValue And DataFine = Date.MinValue Then Exit Sub
        ' For example, a start of 10 March and an end of 5 March shows the error and leaves the
        ' grid unchanged; equal dates pass and are filtered.
        If DataInizio > DataFine Then
            MessageBox.Show("La data Inizio non può essere maggiore della data Fine ricerca!", "Errore criterio ricerca", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else
            FiltraAndamentoScorte()
        End If

    End Sub


    Private Sub lnkConfermaSelezionati_Click(sender As Object, e As EventArgs) Handles lnkConfermaSelezionati.Click

        IMpostaATrueLeRigheSelezionate()


    End Sub

    Private Sub lnkDeseleziona_Click(sender As Object, e As EventArgs) Handles lnkDeseleziona.Click

        IMpostaAFalseLeRigheSelezionate()

    End Sub

    Private Sub lnkSeleziona_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkSeleziona.LinkClicked
        SelezionaTutti()
    End Sub

    Private Sub lnkDeselezionaTutti_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkDeselezionaTutti.LinkClicked
        DeselezionaTutti()
    End Sub


    ''' <summary>
    ''' Acts on the grid's highlighted rows, not on the check column. Each highlighted row whose
    ''' check is True is unchecked, painted white and removed from CollectionArtInDoc. Rows that are
    ''' null or already False are left alone.
    ''' </summary>
    Public Sub IMpostaAFalseLeRigheSelezionate()
        Dim chiave As Integer
        Dim chiaveS As String

        Try
            If dgSituazioneScorte.SelectedRows.Count = 0 Then Exit Sub

            For Each row As DataGridViewRow In dgSituazioneScorte.SelectedRows

                ' OrElse stops at a null cell, so the Boolean comparison only sees real values.
                If Not (row.Cells("seleziona").Value Is DBNull.Value OrElse row.Cells("seleziona").Value = False) Then

                    row.Cells("seleziona").Value = False
                    chiave = row.Cells("IDArticolo").Value
                    chiaveS = Convert.ToString(chiave)
                    row.DefaultCellStyle.BackColor = Color.White
                    ' Removal uses the string key, matching the key given as the second argument
                    ' of Add in the select methods.
                    CollectionArtInDoc.Remove(chiaveS)
                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub

    ''' <summary>
    ''' Every highlighted row whose check is null or False is checked, painted yellow and added to
    ''' CollectionArtInDoc, keyed by its ID as a string. Rows already checked are skipped, so the
    ''' same row is never added twice.
    ''' </summary>
    Public Sub IMpostaATrueLeRigheSelezionate()
        Dim chiave As Integer
        Dim chiaveS As String

        Try
            If dgSituazioneScorte.SelectedRows.Count = 0 Then Exit Sub

            For Each row As DataGridViewRow In dgSituazioneScorte.SelectedRows

                ' The null case is tested on its own so the ElseIf comparison with False only runs
                ' on non-null values.
                If row.Cells("seleziona").Value Is DBNull.Value Then
                    row.Cells("seleziona").Value = True
                    chiave = row.Cells("IDArticolo").Value
                    chiaveS = Convert.ToString(chiave)
                    CollectionArtInDoc.Add(chiave, chiaveS)
                    row.DefaultCellStyle.BackColor = Color.Yellow

                ElseIf row.Cells("seleziona").Value = False Then
                    row.Cells("seleziona").Value = True
                    chiave = row.Cells("IDArticolo").Value
                    chiaveS = Convert.ToString(chiave)
                    CollectionArtInDoc.Add(chiave, chiaveS)
                    row.DefaultCellStyle.BackColor = Color.Yellow
                End If
            Next

        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Works as a toggle. If any article is already collected, it deselects everything and stops.
    ''' Otherwise it checks every row, adds each IDArticolo to CollectionArtInDoc and paints the row
    ''' yellow, showing Attendere while it loops.
    ''' </summary>
    Public Sub SelezionaTutti()
        Dim CellaSelezionata As DataGridViewCell
        Dim riga As Integer

        Try
            CellaSelezionata = dgSituazioneScorte.CurrentCell
            riga = 0


            If CollectionArtInDoc.Count > 0 Then
                DeselezionaTutti()
                Exit Sub
            End If

            CollectionArtInDoc.Clear()
            If dgSituazioneScorte.RowCount > 0 Then
                Attendere.Show()
            End If

            ' With zero rows the loop does not run and no wait form is shown.
            Do Until riga = dgSituazioneScorte.RowCount
                dgSituazioneScorte.Rows(riga).Cells("seleziona").Value = True
                Dim chiave As Integer = Me.dgSituazioneScorte.Item("IDArticolo", riga).Value
                Dim chiaveS As String = Convert.ToString(chiave)
                ' If two rows share an IDArticolo, for instance one per supplier, the second Add
                ' raises on the duplicate key. The Catch then shows the message and the remaining
                ' rows stay unchecked.
                CollectionArtInDoc.Add(chiave, chiaveS)
                dgSituazioneScorte.Rows(riga).DefaultCellStyle.BackColor = Color.Yellow

                riga = riga + 1
            Loop

            ' Attendere is closed only when it is open, which keeps the close safe after an empty
            ' grid.
            If VerificaFormAperto("Attendere") = True Then
                Attendere.Close()
                Me.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try


    End Sub

    ''' <summary>
    ''' Empties CollectionArtInDoc first, then unchecks every row and paints it white. There is no
    ''' Try here, so errors reach the caller: SelezionaTutti's handler, or the link click.
    ''' </summary>
    Public Sub DeselezionaTutti()
        Dim CellaSelezionata As DataGridViewCell
        Dim riga As Integer

        CellaSelezionata = dgSituazioneScorte.CurrentCell
        riga = 0
        CollectionArtInDoc.Clear()
        If dgSituazioneScorte.RowCount > 0 Then
            Attendere.Show()
        End If

        Do Until riga = dgSituazioneScorte.RowCount

            dgSituazioneScorte.Rows(riga).Cells("seleziona").Value = False
            Dim chiave As Integer = Me.dgSituazioneScorte.Item("IDArticolo", riga).Value
            Dim chiaveS As String = Convert.ToString(chiave)
            dgSituazioneScorte.Rows(riga).DefaultCellStyle.BackColor = Color.White

            riga = riga + 1
        Loop

        If VerificaFormAperto("Attendere") = True Then
            Attendere.Close()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the trend grid's double-click, using col_ModArticolo and IDArticolo of the
    ''' situation grid.
    ''' </summary>
    Private Sub dgElenco_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgSituazioneScorte.CellDoubleClick
        Dim columns As Integer
        Dim row As Integer
        Dim chiave As Integer
        Dim idteoricoporzione As Integer
        '******************************************************
        'DESCRIZIONE: Apre la maschera articoli tramite chiave
        'primaria selezionata nella situazione scorte.
        '******************************************************

        If dgSituazioneScorte.Rows.Count = 0 Then
            Exit Sub
        End If

        'numero della colonna
        With dgSituazioneScorte.CurrentCell
            columns = .ColumnIndex
            row = .RowIndex
        End With

        Dim numcol As Integer


        'Modifica Articolo
        numcol = FnumCol(dgSituazioneScorte, "col_ModArticolo")
        If columns = numcol Then
            chiave = dgSituazioneScorte.Item("IDArticolo", row).Value
            If chiave = 0 Then
                Exit Sub
            End If

            'apro la form Articoli e filtro l'articolo
            'per la modifica
            If idteoricoporzione = 99 Then Exit Sub
            Dim RigaCorrente As Integer = dgSituazioneScorte.CurrentRow.Index
            If cl._sqlScalar_int("SELECT COUNT(*) FROM ARTICOLI WHERE IDArticolo = '" & chiave & "'", Nothing) <= 0 Then
                MessageBox.Show("L'articolo non è più disponibile.", "Articolo inesistente", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            Dim frm As New Form_Articoli

            'controllo privilegi
            If verificaPrivilegi(3, intIDUtenteConnesso) = False Then
                Exit Sub
            End If
            frm.Text = "Anagrafica Articoli" & " - " & My.Application.Info.Title
            frm.Owner = Me
            frm.AttivaFiltroInCmb = 0
            frm.PopolaComboBox()
            frm.AttivaFiltroInCmb = 1
            frm.ImpostazioniInizialiMagazzino(chiave)
            frm.FIltraArticolo(chiave)

            frm.MOdalitaMOdificaInDocumento()
            frm.ShowDialog()

        End If

    End Sub

    'stampe
    Private Sub MnuStampaVisualizzati_Click(sender As Object, e As EventArgs) Handles MnuStampaVisualizzati.Click
        ' Prints every row of DSSituazioneScorte. The title is the status combo text with each "-"
        ' replaced by "Articoli", so a bare "-" becomes "Articoli".
        If dgSituazioneScorte.RowCount = 0 Then Exit Sub
        Dim StampaSituazScorte As New StampaSituazioneScorte
        StampaSituazScorte.FiltraSituazioneScorte(DSSituazioneScorte, cmbStatoScorte.Text.Replace("-", "Articoli"))
        StampaSituazScorte.Show()
    End Sub

    Private Sub MnuStampaSelezionati_Click(sender As Object, e As EventArgs) Handles MnuStampaSelezionati.Click
        If dgSituazioneScorte.RowCount = 0 Then Exit Sub
        Dim chiave As Integer
        Dim sb As New Text.StringBuilder
        ' Each checked row appends " OR IDArticolo = 'n'"; null and False cells are skipped.
        For i As Integer = 0 To dgSituazioneScorte.RowCount - 1 Step +1
            If Not dgSituazioneScorte.Rows(i).Cells("seleziona").Value Is DBNull.Value Then
                If Me.dgSituazioneScorte.Rows(i).Cells("seleziona").Value = True Then

                    chiave = dgSituazioneScorte.Rows(i).Cells("IDArticolo").Value
                    sb.Append(" OR IDArticolo = '" & chiave & "'")
                End If
            End If
        Next

        If sb.Length = 0 Then
            ' When nothing is checked, chiave keeps its default 0, which equals Nothing for an
            ' Integer, so the user is asked to check articles.
            If chiave = Nothing Then
                MessageBoxAutoClose.Show("Selezionare gli articoli cliccando sugli appositi check.", "attenzione")
                Exit Sub
            End If
        End If

        Dim DV As DataView = DSSituazioneScorte.Tables(0).DefaultView
        ' The leading "IDArticolo = 0" gives the OR chain a first term. For example, checks on 12
        ' and 40 give "IDArticolo = 0  OR IDArticolo = '12' OR IDArticolo = '40'". The filter
        ' stays set on the table's default view afterwards.
        DV.RowFilter = "IDArticolo = 0 " + sb.ToString.Substring(0)

        Dim DS As New DataSet
        ' ToTable copies only the rows that pass the filter into a new table, wrapped in its own
        ' DataSet for the print form.
        Dim DT = DV.ToTable

        DS.Tables.Add(DT)

        Dim StampaSituazScorte As New StampaSituazioneScorte
        StampaSituazScorte.FiltraSituazioneScorte(DS, cmbStatoScorte.Text.Replace("-", "Articoli"))
        StampaSituazScorte.Show()
    End Sub

    Private Sub btnStampa_Click(sender As Object, e As EventArgs) Handles btnStampa.Click
        Dim x As Integer, y As Integer
        Dim puntoorizzontaleOutlook As Integer
        Dim DimensioneverticaleOutlook As Integer

        ' Places the menu above Panel3, offset by the button's height plus 15 pixels. For example,
        ' Panel3 at (10,500) and a button at X 200, 30 high, give (210,455).
        DimensioneverticaleOutlook = btnStampa.Height
        puntoorizzontaleOutlook = btnStampa.Location.X
        x = Panel3.Location.X + puntoorizzontaleOutlook
        y = Panel3.Location.Y - DimensioneverticaleOutlook - 15

        'mostro il menu
        ContextMenuStampa.Show(Me, x, y)
    End Sub

    ''' <summary>
    ''' Clears CollectionArtInDoc and builds two clause buffers. sb1 filters the outer query by
    ''' warehouse, supplier, barcode, code and description; sb2 adds the date range as a WHERE of
    ''' the load and unload subqueries. It then fills a new DataSet and binds dgAndamentoScorte to its "ARTICOLI"
    ''' table.
    ''' </summary>
    Public Sub FiltraAndamentoScorte()

        'resetto la collection in ogni filtraggio
        CollectionArtInDoc.Clear()

        Dim sb1 As New System.Text.StringBuilder
        Dim sb2 As New System.Text.StringBuilder
        Dim parametri As New List(Of SqlClient.SqlParameter)

        Dim cmbMagazzino2Selindex As Integer
        Dim chiave As Integer

        'cmbMagazzino
        If Len2(cmbMagazzino2.Text) = 0 Then
            cmbMagazzino2Selindex = 0
        Else
            cmbMagazzino2Selindex = Convert.ToInt32(cmbMagazzino2.SelectedIndex)
        End If

        If cmbMagazzino2Selindex <> 0 Then
            ' The warehouse ID is resolved from the combo text, not from the selected index.
            chiave = SQL_RicavaIDMagazzino(Trim(cmbMagazzino2.Text))
            sb1.Append("AND VGF.IDMagazzino = '" & chiave & "'")
        End If

        'txtidfornitore
        If Len2(txtIDFornitore2.Text) <> 0 Then
            sb1.Append(" AND VGF.IdFornitoreRiferimento = @IdFornitore")
            parametri.Add(New SqlClient.SqlParameter("@IdFornitore", Trim(txtIDFornitore2.Text)))
        End If

        'filtro barcode
        If Trim(txtBarcode2.Text) <> String.Empty Then
            Dim ricIDArticolo As Integer
            ' A nonzero ID from the barcode lookup filters by article ID; a result of 0 falls back
            ' to matching AR.Barcode against the typed text.
            ricIDArticolo = RecuperaIDArtDaBarcode(Trim(txtBarcode2.Text))
            If ricIDArticolo <> Nothing Then
                sb1.Append(" AND VGF.IDArticolo = '" & ricIDArticolo & "'")
            Else
                sb1.Append(" AND AR.Barcode = @Barcode")
                parametri.Add(New SqlClient.SqlParameter("@Barcode", Trim(txtBarcode2.Text)))
            End If
        End If

        'filtro codice articolo
        If Trim(txtCodArticolo2.Text) <> String.Empty Then
            ' @CodArticolo is added once and used by whichever match option is checked; with no
            ' option checked it is added but no clause uses it.
            parametri.Add(New SqlClient.SqlParameter("@CodArticolo", Trim(txtCodArticolo2.Text)))
            If opzCheIniziaPerCodArt2.Checked = True Then
                sb1.Append(" AND AR.CodiceArticolo LIKE @CodArticolo + '%'")
            ElseIf opzCheContieneCodArt2.Checked = True Then
                sb1.Append(" AND AR.CodiceArticolo LIKE '%' + @CodArticolo + '%'")
            ElseIf opzUgualeACodArt2.Checked = True Then
                sb1.Append(" AND AR.CodiceArticolo = @CodArticolo")
            End If
        End If

        'filtro descrizione
        If Trim(txtDescrizione2.Text) <> String.Empty Then
            parametri.Add(New SqlClient.SqlParameter("@Descrizione", Trim(txtDescrizione2.Text)))
            ' Any choice other than starts-with searches the description for the text anywhere.
            If opzCheiniziaPerDescr2.Checked = True Then
                sb1.Append(" AND AR.Descrizione LIKE @Descrizione + '%'")
            Else
                sb1.Append(" AND AR.Descrizione LIKE '%' + @Descrizione + '%'")
            End If
        End If

        'filtro date
        If opzDate.Checked = True Then
            ' Both bounds are inclusive and written as ISO dates taken from DataInizio and
            ' DataFine.
            sb2.Append(" WHERE (DataOperazione >= '" & FormattaDataISO(DataInizio) & "') AND (DataOperazione <= '" & FormattaDataISO(DataFine) & "') ")
            ' The range limits the movements before grouping, so load and unload figures stay
            ' totals over the period.
        End If

        Dim sqlArticoli As String
        ' VGF groups loads by supplier, article and warehouse, giving the average unit price,
        ' quantity loaded and amount. Its GiacenzaForn is loads minus unloads for that supplier
        ' and article across all movements, with no warehouse or date limit. VVF sums unloads per
        ' article and supplier; the LEFT JOIN keeps articles without unloads, and ISNULL turns
        ' their totals into 0. For example, a stock of 8 at an average of 2.50 gives a
        ' ValoreMerceMag of 20.00.
        sqlArticoli = "SELECT TOP (100) PERCENT VGF.IDArticolo, AR.CodiceArticolo, AR.Barcode, AR.Descrizione, VGF.PrezzoUnitarioMedio, VGF.Caricato, ISNULL(VVF.Scaricato, 0) AS Scaricato, " &
            "VGF.GiacenzaForn,   VGF.ImportoTotaleAcquistato, VGF.GiacenzaForn * VGF.PrezzoUnitarioMedio AS ValoreMerceMag, ISNULL(VVF.ImportoTotaleScaricato, 0) AS ImportoTotaleScaricato, ISNULL(VVF.TotImponibileRicavo, 0) " &
            "AS TotImponibileRicavo,   VGF.IdFornitoreRiferimento, VGF.IDMagazzino, AN.DescrizioneNominativo  FROM (SELECT TOP (100) PERCENT IDArticolo, AVG(PrezzoUnitario) AS PrezzoUnitarioMedio, SUM(Caricato) AS Caricato, " &
            "SUM(ImportoTotale) AS ImportoTotaleAcquistato, IDMagazzino,  (SELECT SUM(Caricato - Scaricato) AS giacenzaxForn  FROM MovimentazioneArticoli  WHERE (IdFornitoreRiferimento = M.IdFornitoreRiferimento) AND " &
            "(IDArticolo = M.IDArticolo)) AS GiacenzaForn, IdFornitoreRiferimento  FROM MovimentazioneArticoli AS M " & sb2.ToString() & " GROUP BY TipoMovimento, IdFornitoreRiferimento, IDArticolo, IDMagazzino HAVING " &
            "(TipoMovimento = N'carico')  ) AS VGF INNER JOIN  ARTICOLI AS AR ON VGF.IDArticolo = AR.IDArticolo INNER JOIN  ANAGRAFICA AS AN ON VGF.IdFornitoreRiferimento = AN.IDAnagrafica " &
            "LEFT OUTER JOIN  (SELECT TOP (100) PERCENT IDArticolo, SUM(Scaricato) AS Scaricato, SUM(ImportoTotale) AS ImportoTotaleScaricato, SUM(TotImponibileRicavo) AS TotImponibileRicavo, IdFornitoreRiferimento  " &
            "FROM  MovimentazioneArticoli AS M " & sb2.ToString() & " GROUP BY TipoMovimento, IdFornitoreRiferimento, IDArticolo  HAVING (TipoMovimento = N'SCARICO')) AS VVF ON VGF.IDArticolo = VVF.IDArticolo AND " &
            "VGF.IdFornitoreRiferimento = VVF.IdFornitoreRiferimento  WHERE  (VGF.IDArticolo > 0) AND (VGF.Caricato > 0) " + sb1.ToString.Substring(0)

        Dim cn As SqlClient.SqlConnection
        cn = New SqlClient.SqlConnection(DB_connessione.GetConnectionString())
        ' The user's texts reach the query only through the collected parameters.
        Dim da As New SqlClient.SqlDataAdapter(sqlArticoli, cn)
        da.SelectCommand.Parameters.AddRange(parametri.ToArray())
        Dim ds As New System.Data.DataSet
        Try
            cn.Open()
            da.Fill(ds, "ARTICOLI")
        Finally
            cn.Close()
        End Try

        ' With AutoGenerateColumns off, only the grid's predefined columns are shown.
        dgAndamentoScorte.AutoGenerateColumns = False
        dgAndamentoScorte.DataSource = ds
        dgAndamentoScorte.DataMember = "ARTICOLI"
    End Sub

    Private Sub btnCercaPerDate_Click(sender As Object, e As EventArgs) Handles btnCercaPerDate.Click
        ' The wait cursor and Attendere are restored after SelezionaRicercaDate returns, including
        ' when it rejects the dates.
        Me.Cursor = Cursors.WaitCursor
        Attendere.Show()
        SelezionaRicercaDate()

        Me.Cursor = Cursors.Default
        Attendere.Close()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Closes the form.
        Me.Close()
    End Sub
#End Region

End Class
