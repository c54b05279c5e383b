Imports Saraff.Twain
Imports DGVPrinterHelper
Imports System.Math


Partial Public Class Form_DDTFornitori
    Inherits System.Windows.Forms.Form


    Private Sub dgDocInclusi_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDocInclusi.CellClick
        Try
            ' Without rows, CurrentCell would be Nothing and reading its indexes would throw.
            If dgDocInclusi.Rows.Count = 0 Then
                Exit Sub
            End If

            Dim strCurrentColumn As DataGridViewCell = dgDocInclusi.CurrentCell
            Dim nColumn As Integer = strCurrentColumn.ColumnIndex
            Dim nRow As Integer = strCurrentColumn.RowIndex

            ' Column index 11 is fixed; the Elimina check below also requires the selected cell to
            ' be in the column named Elimina, so both must agree for a removal to happen.
            If nColumn = 11 Then

                If dgDocInclusi.Rows(nRow).Cells("Elimina").Selected = True Then

                    EliminaDocIncluso()
                End If
            End If

            ' Runs on every click, including clicks that removed nothing.
            CalcoloTotali()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same removal as the grid's delete button, with no column check, so it acts on whichever row
    ''' holds the current cell.
    ''' </summary>
    Private Sub btnEscludiSelezionato_Click(sender As Object, e As EventArgs) Handles btnEscludiSelezionato.Click

        EliminaDocIncluso()

        CalcoloTotali()

    End Sub
    Public Sub EliminaDocIncluso()

        Dim indexRiga As Integer
        Dim idDocRight As Integer
        Dim nRow As Integer
        Dim intCont As Integer
        Dim IDDoc As Integer
        Dim nCol_IDTipoDoc As Integer
        Dim IDTipoDoc As Integer

        ' For an empty list it does nothing.
        If dgDocInclusi.Rows.Count <> 0 Then

            Dim strCurrentColumn As DataGridViewCell = dgDocInclusi.CurrentCell
            Dim nColumn As Integer = strCurrentColumn.ColumnIndex
            nRow = strCurrentColumn.RowIndex

            ' Multi-select with full-row selection lets several detail rows be selected at once,
            ' so SelectedRows can collect every row of the removed document.
            dgDettagli.MultiSelect = True
            dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect


            ' Id and type are read from columns 1 and 2 before RemoveAt, because the row is gone
            ' afterwards.
            IDDoc = CType(dgDocInclusi.Item(1, nRow).Value, Integer)
            nCol_IDTipoDoc = CType(dgDocInclusi.Item(2, nRow).Value, Integer)

            dgDocInclusi.Rows.RemoveAt(nRow)


            intCont = 0

            ' scorre le righe della datagridview dei dettagli
            ' in modo da poter trovare le righe appartenenti alla fattura da disinserire

            Do While intCont < dgDettagli.RowCount

                idDocRight = dgDettagli.Item(nCol_IDDocIncluso, intCont).Value
                IDTipoDoc = dgDettagli.Item(nCol_IDTipoDocIncluso, intCont).Value

                If idDocRight = IDDoc And IDTipoDoc = nCol_IDTipoDoc Then

                    ' RowIndex of the IDRiga cell is intCont itself, so both branches address the
                    ' row being scanned.
                    indexRiga = dgDettagli.Item("IDRiga", intCont).RowIndex
                    dgDettagli.Rows(indexRiga).Selected = True
                Else
                    indexRiga = dgDettagli.Item("IDRiga", intCont).RowIndex
                    dgDettagli.Rows(indexRiga).Selected = False
                End If

                intCont = intCont + 1
            Loop

            ' Each selected row is removed by its current index.
            For Each Riga As DataGridViewRow In dgDettagli.SelectedRows
                Dim indice As Integer = Riga.Index
                dgDettagli.Rows.RemoveAt(indice)
            Next

            ' Restores header-based selection; MultiSelect is left True.
            dgDettagli.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect

        End If

    End Sub

    ''' <summary>
    ''' Same flow as EliminaDocIncluso, but the detail columns are fixed at 22 and 23 and
    ''' MultiSelect is not set. Matching rows are only ever selected, never deselected, so rows
    ''' already selected before the scan are removed as well. It ends in CellSelect mode.
    ''' </summary>
    Public Sub EliminaDocIncluso_old()

        Dim nRow As Integer
        Dim intCont As Integer
        Dim IDDoc As Integer
        Dim nCol_IDTipoDoc As Integer

        If dgDocInclusi.Rows.Count <> 0 Then

            Dim strCurrentColumn As DataGridViewCell = dgDocInclusi.CurrentCell
            Dim nColumn As Integer = strCurrentColumn.ColumnIndex
            nRow = strCurrentColumn.RowIndex

            dgDettagli.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            IDDoc = CType(dgDocInclusi.Item(1, nRow).Value, Integer)
            nCol_IDTipoDoc = CType(dgDocInclusi.Item(2, nRow).Value, Integer)

            dgDocInclusi.Rows.RemoveAt(nRow)

            intCont = 0

            'scorre le righe della datagridview dei dettagli
            'in modo da poter trovare le righe appartenenti alla fattura da disinserire

            Do
                If dgDettagli.Item(22, intCont).Value = IDDoc And dgDettagli.Item(23, intCont).Value = nCol_IDTipoDoc Then

                    dgDettagli.Rows(intCont).Selected = True
                End If
                intCont = intCont + 1
            Loop Until intCont = dgDettagli.RowCount

            For Each Riga As DataGridViewRow In dgDettagli.SelectedRows
                Dim indice As Integer = Riga.Index
                dgDettagli.Rows.RemoveAt(indice)
            Next

            dgDettagli.SelectionMode = DataGridViewSelectionMode.CellSelect

        End If

    End Sub
    ''' <summary>
    ''' Flips the clicked item's check mark, then flips the visibility of the column named by the
    ''' item's text. Mark and visibility are toggled separately, so they match only if they started
    ''' out matching. Text that matches no case changes just the mark.
    ''' </summary>
    Private Sub ContextMenuVisColonne_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)

        Dim strItemSel As String


        If CType(e.ClickedItem, ToolStripMenuItem).Checked = True Then
            CType(e.ClickedItem, ToolStripMenuItem).Checked = False
        Else
            CType(e.ClickedItem, ToolStripMenuItem).Checked = True
        End If

        ' ToolStripItem.ToString returns the item's Text, so the Case strings must equal the menu
        ' captions exactly.
        strItemSel = e.ClickedItem.ToString

        Select Case strItemSel

            Case "Sconto 2"

                If dgDettagli.Columns("Sconto2").Visible = True Then
                    dgDettagli.Columns("Sconto2").Visible = False
                Else
                    dgDettagli.Columns("Sconto2").Visible = True
                End If


            Case "Sconto 3"

                If dgDettagli.Columns("Sconto3").Visible = True Then
                    dgDettagli.Columns("Sconto3").Visible = False
                Else
                    dgDettagli.Columns("Sconto3").Visible = True
                End If

            Case "Tot. Imponibile"
                If dgDettagli.Columns("TotaleImponibile").Visible = True Then
                    dgDettagli.Columns("TotaleImponibile").Visible = False
                Else
                    dgDettagli.Columns("TotaleImponibile").Visible = True
                End If

            Case "Tot. Imposta"
                If dgDettagli.Columns("TotaleImposta").Visible = True Then
                    dgDettagli.Columns("TotaleImposta").Visible = False
                Else
                    dgDettagli.Columns("TotaleImposta").Visible = True
                End If

            ' Colore's visibility decides both columns, so Taglia always ends up in the same state
            ' as Colore.
            Case "Taglie e Colori"
                If dgDettagli.Columns("Colore").Visible = True Then
                    dgDettagli.Columns("Colore").Visible = False
                    dgDettagli.Columns("Taglia").Visible = False
                Else
                    dgDettagli.Columns("Colore").Visible = True
                    dgDettagli.Columns("Taglia").Visible = True
                End If

        End Select

    End Sub


    ''' <summary>
    ''' Lookup pattern shared by the five transport buttons: clear intElementoSel, remember the
    ''' typed text, open the maintenance screen, refill the combo, then select the id the screen
    ''' left or put back the old text. Any exception is shown in a message box.
    ''' </summary>
    Private Sub btnAMezzo_Click(sender As Object, e As EventArgs) Handles btnAMezzo.Click

        Dim StrAMezzoSel As String
        Dim ex As Exception

        Try

            ' Zero means no element was picked, for the test after the screen closes.
            intElementoSel = 0 ' inizializzo ad un valore senza senso

            StrAMezzoSel = cmbAMezzo.Text

            AperturaForm.visSpedizioneAMezzo()

            ' The combo is refilled before the selection is restored, so the restored value
            ' applies to the current list.
            PopolaCmbAMezzo()

            ' An Integer's Nothing is 0, so both tests check the same thing.
            If intElementoSel = 0 Or intElementoSel = Nothing Then

                ' Empty text stays empty; otherwise, for example "Corriere" is written back as
                ' text even if the refreshed list no longer holds it.
                If Len2(StrAMezzoSel) = 0 Then
                    cmbAMezzo.Text = Nothing
                Else
                    cmbAMezzo.Text = StrAMezzoSel
                End If
            Else
                ' Works only if the returned id is among the refilled combo's values.
                cmbAMezzo.SelectedValue = intElementoSel
            End If

        Catch ex
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same sequence as btnAMezzo_Click, for the reason list through AperturaForm.visCausale.
    ''' </summary>
    Private Sub btnCausale_Click(sender As Object, e As EventArgs) Handles btnCausale.Click

        Dim StrCausaleSel As String
        Dim ex As Exception

        Try

            intElementoSel = 0 ' inizializzo ad un valore senza senso

            StrCausaleSel = cmbCausale.Text

            AperturaForm.visCausale()

            PopolaCmbCausale()

            If intElementoSel = 0 Or intElementoSel = Nothing Then

                If Len2(StrCausaleSel) = 0 Then
                    cmbCausale.Text = Nothing
                Else
                    cmbCausale.Text = StrCausaleSel
                End If
            Else
                cmbCausale.SelectedValue = intElementoSel
            End If

        Catch ex
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Same sequence as btnAMezzo_Click, for the port list through AperturaForm.visPorto.
    ''' </summary>
    Private Sub btnPorto_Click(sender As Object, e As EventArgs) Handles btnPorto.Click

        Dim StrPortoSel As String
        Dim ex As Exception

        Try

            intElementoSel = 0 ' inizializzo ad un valore senza senso

            StrPortoSel = cmbPorto.Text

            AperturaForm.visPorto()

            PopolaCmbPorto()

            If intElementoSel = 0 Or intElementoSel = Nothing Then

                If Len2(StrPortoSel) = 0 Then
                    cmbPorto.Text = Nothing
                Else
                    cmbPorto.Text = StrPortoSel
                End If
            Else
                cmbPorto.SelectedValue = intElementoSel
            End If

        Catch ex
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Same sequence as btnAMezzo_Click, except that the carrier screen is opened through
    ''' ApriVettore with this form as its first argument.
    ''' </summary>
    Private Sub btnVettore_Click(sender As Object, e As EventArgs) Handles btnVettore.Click

        Dim StrVettoreSel As String
        Dim ex As Exception

        Try

            intElementoSel = 0 ' inizializzo ad un valore senza senso

            StrVettoreSel = cmbVettore.Text


            AperturaForm.ApriVettore(Me, Nothing)

            PopolaCmbVettore()

            If intElementoSel = 0 Or intElementoSel = Nothing Then

                If Len2(StrVettoreSel) = 0 Then
                    cmbVettore.Text = Nothing
                Else
                    cmbVettore.Text = StrVettoreSel
                End If
            Else
                cmbVettore.SelectedValue = intElementoSel
            End If

        Catch ex
            MessageBox.Show(ex.Message)
        End Try


    End Sub

    ''' <summary>
    ''' Same sequence as btnAMezzo_Click, for the goods appearance list through
    ''' AperturaForm.visAspettoBeni.
    ''' </summary>
    Private Sub btnAspetto_Click(sender As Object, e As EventArgs) Handles btnAspetto.Click

        Dim StrAspettoSel As String
        Dim ex As Exception

        Try

            intElementoSel = 0 ' inizializzo ad un valore senza senso

            StrAspettoSel = cmbAspetto.Text

            AperturaForm.visAspettoBeni()

            PopolaCmbAspetto()

            If intElementoSel = 0 Or intElementoSel = Nothing Then

                If Len2(StrAspettoSel) = 0 Then
                    cmbAspetto.Text = Nothing
                Else
                    cmbAspetto.Text = StrAspettoSel
                End If
            Else
                cmbAspetto.SelectedValue = intElementoSel
            End If

        Catch ex
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Each transport field turns yellow while it has focus and back to white when it loses it,
    ''' through the shared YellowColor and WhiteColor helpers.
    ''' </summary>
    Private Sub cmbAMezzo_GotFocus(sender As Object, e As EventArgs) Handles cmbAMezzo.GotFocus
        YellowColor(cmbAMezzo)
    End Sub

    Private Sub cmbAMezzo_LostFocus(sender As Object, e As EventArgs) Handles cmbAMezzo.LostFocus
        WhiteColor(cmbAMezzo)
    End Sub

    Private Sub cmbCausale_GotFocus(sender As Object, e As EventArgs) Handles cmbCausale.GotFocus
        YellowColor(cmbCausale)
    End Sub

    Private Sub cmbCausale_LostFocus(sender As Object, e As EventArgs) Handles cmbCausale.LostFocus
        WhiteColor(cmbCausale)
    End Sub

    Private Sub txtOraTrasporto_GotFocus(sender As Object, e As EventArgs) Handles txtOraTrasporto.GotFocus
        YellowColor(txtOraTrasporto)
    End Sub

    Private Sub txtOraTrasporto_LostFocus(sender As Object, e As EventArgs) Handles txtOraTrasporto.LostFocus
        WhiteColor(txtOraTrasporto)
    End Sub

    Private Sub cmbPorto_GotFocus(sender As Object, e As EventArgs) Handles cmbPorto.GotFocus
        YellowColor(cmbPorto)
    End Sub

    Private Sub cmbPorto_LostFocus(sender As Object, e As EventArgs) Handles cmbPorto.LostFocus
        WhiteColor(cmbPorto)
    End Sub

    Private Sub cmbVettore_GotFocus(sender As Object, e As EventArgs) Handles cmbVettore.GotFocus
        YellowColor(cmbVettore)
    End Sub

    Private Sub cmbVettore_LostFocus(sender As Object, e As EventArgs) Handles cmbVettore.LostFocus
        WhiteColor(cmbVettore)
    End Sub

    Private Sub cmbAspetto_GotFocus(sender As Object, e As EventArgs) Handles cmbAspetto.GotFocus
        YellowColor(cmbAspetto)
    End Sub

    Private Sub cmbAspetto_LostFocus(sender As Object, e As EventArgs) Handles cmbAspetto.LostFocus
        WhiteColor(cmbAspetto)
    End Sub

    Private Sub txtNumColli_GotFocus(sender As Object, e As EventArgs) Handles txtNumColli.GotFocus
        YellowColor(txtNumColli)
    End Sub

    Private Sub txtNumColli_LostFocus(sender As Object, e As EventArgs) Handles txtNumColli.LostFocus
        WhiteColor(txtNumColli)
    End Sub

    Private Sub txtPeso_GotFocus(sender As Object, e As EventArgs) Handles txtPeso.GotFocus
        YellowColor(txtPeso)
    End Sub

    Private Sub txtPeso_LostFocus(sender As Object, e As EventArgs) Handles txtPeso.LostFocus
        WhiteColor(txtPeso)
    End Sub

    ''' <summary>
    ''' Runs on every key, but only while VerificaInserimentoFornitore passes. KeyDown fires before
    ''' the character is added, so with an empty box the first key returns early and the character
    ''' is still typed normally.
    ''' </summary>
    Private Sub txtCodArticolo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodArticolo.KeyDown

        Dim dlg As DialogResult
        Dim varCodArt As String

        If VerificaInserimentoFornitore() Then


            If Len2(txtCodArticolo.Text) = 0 Then
                txtCodArticolo.Focus()
                Exit Sub
            End If

            ' Only Enter triggers the lookup; an unknown code shows an auto-closing notice and
            ' then offers to register the article. The handler exits whether or not the user
            ' accepts.
            If (e.KeyCode = Keys.Enter) Then


                If SQL_VerEsistenzaCodArt(Trim(txtCodArticolo.Text), Nothing) = False Then

                    MessageBoxAutoClose.Show("codice inesistente!", "Attenzione")

                    dlg = MessageBox.Show("Codice Articolo inesistente Si desidera Registrare un nuovo articolo ed inserirlo?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                    If dlg = DialogResult.Yes Then
                        varCodArt = Trim(txtCodArticolo.Text)
                        ' The trimmed code is passed on, so the new article is registered and
                        ' inserted with exactly what was typed.
                        AperturaForm.RegistraEInserisciArticoloInDocumento(Me, intTipoDocumento, varCodArt)
                    End If


                    Exit Sub

                End If

                Dim strCodArt As String = Trim(txtCodArticolo.Text)

                ' Id and description are resolved from the trimmed code before the quick-entry
                ' panel is filled.
                intIDArticolo = SQL_RicavaIDDaCodArt(strCodArt)
                txtDescrArticolo.Text = Trim(cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI WHERE IDArticolo = '" & intIDArticolo & "'"))

                txtInserimentorapido(intIDArticolo)

                txtQta.Focus()

                ' txtFocusSu works as a hidden marker of where entry started, so the quantity or
                ' price Enter can send focus back here.
                txtFocusSu.Text = "txtCodArticolo"

            End If
        End If


    End Sub

    ''' <summary>
    ''' Tab is handled explicitly with SelectNextControl (forward, tab stops only, nested controls,
    ''' wrapping).
    ''' </summary>
    Private Sub txtQta_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQta.KeyDown
        If e.KeyCode = Keys.Tab Then
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)

        End If

        If (e.KeyCode = Keys.Enter) Then

            ' Manual price values are gathered before AggiungiDaPannelloInsRapido adds the row.
            ValorizzaVariabiliPrzManuali()
            AggiungiDaPannelloInsRapido()

            ' Focus goes back to the field recorded in txtFocusSu. The barcode field is cleared
            ' for the next scan, and any other value falls back to the code field.
            If txtFocusSu.Text = "txtCodArticolo" Then

                txtCodArticolo.Focus()

            ElseIf txtFocusSu.Text = "txtDescrArticolo" Then

                txtDescrArticolo.Focus()

            ElseIf txtFocusSu.Text = "txtBarcode" Then
                txtBarcode.Text = Nothing
                txtBarcode.Focus()

            Else
                txtCodArticolo.Focus()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same Tab and Enter handling as txtQta_KeyDown, for the net price field.
    ''' </summary>
    Private Sub txtPrezzo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrezzo.KeyDown
        If e.KeyCode = Keys.Tab Then
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)

        End If

        If (e.KeyCode = Keys.Enter) Then

            ValorizzaVariabiliPrzManuali()
            AggiungiDaPannelloInsRapido()

            If txtFocusSu.Text = "txtCodArticolo" Then

                txtCodArticolo.Focus()

            ElseIf txtFocusSu.Text = "txtDescrArticolo" Then

                txtDescrArticolo.Focus()
            ElseIf txtFocusSu.Text = "txtBarcode" Then
                txtBarcode.Text = Nothing
                txtBarcode.Focus()
            Else
                txtCodArticolo.Focus()

            End If

        End If


    End Sub

    ''' <summary>
    ''' Same Tab and Enter handling as txtQta_KeyDown, for the price-with-VAT field.
    ''' </summary>
    Private Sub txtPrezzoIvato_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPrezzoIvato.KeyDown
        If e.KeyCode = Keys.Tab Then
            Me.SelectNextControl(DirectCast(sender, Control), True, True, True, True)

        End If

        If (e.KeyCode = Keys.Enter) Then

            ValorizzaVariabiliPrzManuali()
            AggiungiDaPannelloInsRapido()

            If txtFocusSu.Text = "txtCodArticolo" Then

                txtCodArticolo.Focus()

            ElseIf txtFocusSu.Text = "txtDescrArticolo" Then

                txtDescrArticolo.Focus()
            ElseIf txtFocusSu.Text = "txtBarcode" Then
                txtBarcode.Text = Nothing
                txtBarcode.Focus()
            Else
                txtCodArticolo.Focus()

            End If

        End If


    End Sub
    ''' <summary>
    ''' Reads warehouse, quantity and article id from the panel controls, routes them through
    ''' VerificaTipologiaArt, then resets the panel to an empty description and quantity 1.
    ''' </summary>
    Public Sub AggiungiDoc()

        Dim intIDMagazzinoSel As Integer
        Dim singQta As Single

        If VerificaInserimentoFornitore() Then

            If Len2(txtDescrArticolo.Text) = 0 Then
                MessageBoxAutoClose.Show("Inserire la descrizione!", "Attenzione")
                txtDescrArticolo.Focus()
                Exit Sub
            End If

            intIDMagazzinoSel = cmbMagazzino.SelectedValue
            ' Parsed with the current culture, so "2,5" gives 2.5 under Italian settings;
            ' non-numeric text throws FormatException.
            singQta = Convert.ToSingle(txtQta.Text)
            intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)

            VerificaTipologiaArt(intIDArticolo, intIDMagazzinoSel, singQta)

            txtDescrArticolo.Text = Nothing
            txtQta.Text = "1"
            txtDescrArticolo.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Chooses the insertion path from the article's type id: 2 and 3 open the lot/serial loader, 4
    ''' goes through the size checks, and any other value adds the row to dgDettagli directly. Any
    ''' exception is shown in an auto-closing message.
    ''' </summary>
    Public Sub VerificaTipologiaArt(intIDArt As Integer, intIDMagazzino As Integer, QtaInsArticolo As Single)

        Try


            ' For an Integer, Nothing and 0 are the same value, so this stops only at zero.
            If intIDArt = Nothing Or intIDArt = 0 Then
                MessageBoxAutoClose.Show("Inserire l'Articolo correttamente!", "Attenzione")
                txtDescrArticolo.Focus()
                Exit Sub
            End If


            Dim DataScadenzaLotto As DateTime? = Nothing
            Dim DataLavorazioneLotto As DateTime? = Nothing

            Dim intTipoArticolo As Integer = 0

            intTipoArticolo = Convert.ToInt32(SQL_RicavaIDTipologiaArticolo(intIDArt))

            ' Types 2 and 3 make the identical call; the loader receives the type and decides what
            ' to ask for.
            If intTipoArticolo = 2 Then

                AperturaForm.visCaricaSerialiLotto(Me, intIDArt, intTipoArticolo, intTipoDocumento, intIDMagazzino, QtaInsArticolo, intIDBollaAcq)

            ElseIf intTipoArticolo = 3 Then

                AperturaForm.visCaricaSerialiLotto(Me, intIDArt, intTipoArticolo, intTipoDocumento, intIDMagazzino, QtaInsArticolo, intIDBollaAcq)

            ElseIf intTipoArticolo = 4 Then

                ' Type 4 needs a size group (IDTaglia) on the article and that group's sizes
                ' defined before the size/colour screen can open.
                Dim varintIDTaglia As Integer = 0
                Dim descrART As String = ""
                Dim QtaDisp As Single = 0

                varintIDTaglia = cl._sqlScalar_int("SELECT IDTaglia FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)

                descrART = cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI WHERE IDArticolo = " & intIDArt)

                QtaDisp = cl._sqlScalar_snl("SELECT QtàDisponibile FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)


                ' With no group, DlgTaglie opens modally so one can be chosen for this article.
                If varintIDTaglia = 0 Then
                    MessageBoxAutoClose.Show("Selezionare una tipologia di taglia!", "Attenzione")

                    Dim TagliaForm As New DlgTaglie
                    TagliaForm.Owner = Me

                    TagliaForm.intIDarticolo = intIDArt
                    TagliaForm.Text = My.Application.Info.Title & " - Elenco Taglie"
                    TagliaForm.ShowDialog()

                End If

                ' Re-read after the dialog, since only the stored value counts; if it is still 0
                ' the article is not added.
                varintIDTaglia = cl._sqlScalar_int("SELECT IDTaglia FROM ARTICOLI WHERE IDArticolo = " & intIDArt, Nothing)

                If varintIDTaglia = 0 Then
                    Exit Sub

                End If

                'verificare che i dettagli taglie siano stati inseriti

                If Not VerificaTaglieInseritePerTipologiaTaglie(varintIDTaglia) Then
                    MessageBoxAutoClose.Show("Associare le taglie per la tipologia scelta", "Attenzione")


                    ' Second pass for missing sizes: the dialog is filtered to this group, with
                    ' new, delete and OK disabled.
                    Dim TagliaForm As New DlgTaglie
                    TagliaForm.Owner = Me

                    TagliaForm.intIDarticolo = intIDArt
                    TagliaForm.strCOndizWhere = "WHERE IDTaglia = " & varintIDTaglia
                    TagliaForm.Text = My.Application.Info.Title & " - Elenco Taglie"
                    TagliaForm.btnNuovo.Visible = False
                    TagliaForm.btnDel.Enabled = False
                    TagliaForm.btnOK.Visible = False
                    TagliaForm.ShowDialog()

                End If

                ' Checked again after the dialog; if the sizes are still missing, nothing is
                ' added.
                If VerificaTaglieInseritePerTipologiaTaglie(varintIDTaglia) = False Then
                    Exit Sub
                End If

                'apre quadro inserimento taglie effettuato in visMOvimArt_TAglieEColori

                AperturaForm.visMOvimArtTAglieEColori(Me, descrART, varintIDTaglia, intIDArt, intIDMagazzino, QtaDisp, "Carico", intTipoDocumento)


            Else


                ' Other types go straight into dgDettagli. An empty grid always gets a new row,
                ' with no lot dates and zero or empty values in the remaining arguments.
                If dgDettagli.RowCount = 0 Then
                    InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, Nothing, DataScadenzaLotto, 0, 0, Nothing, Nothing, 0, "", DataLavorazioneLotto)

                Else

                    If bitmodificaInRiga = False Then

                        ' When the merge check verificaIncremQtaNeiDoc returns True, the article
                        ' goes through VerificaArticoloInDatagrid with its quantity and warehouse;
                        ' otherwise a new row is always added.
                        If verificaIncremQtaNeiDoc() = True Then

                            VerificaArticoloInDatagrid(intIDArt, QtaInsArticolo, intIDMagazzino)

                        Else
                            InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, Nothing, DataScadenzaLotto, 0, 0, Nothing, Nothing, 0, "", DataLavorazioneLotto)

                        End If

                    Else

                        InserisciArticoloInRiga(QtaInsArticolo, intIDMagazzino, intIDArt, Nothing, DataScadenzaLotto, 0, 0, Nothing, Nothing, 0, "", DataLavorazioneLotto)

                    End If

                End If

            End If

        Catch ex As Exception
            MessageBoxAutoClose.Show(ex.Message, "Attenzione")
        End Try


    End Sub

End Class
