Partial Public Class Form_ElencoAnagrafica
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The combo's index, not its text, chooses the kind of record. Customers and suppliers share
    ''' NuovoInAnagrafica and differ only in the type code 1 or 2.
    ''' </summary>
    Private Sub btnNewCliente_Click(sender As Object, e As EventArgs) Handles btnNewCliente.Click
        '-- Apre una nuova scheda contatto

        intIDTipoContatto = Convert.ToInt32(cmbTipoContatto.SelectedIndex)

        '-> Seleziono il tipo di Contatto da aprire
        Select Case intIDTipoContatto

            Case 1
                '-> Cliente

                Me.Cursor = Cursors.WaitCursor
                AperturaForm.NuovoInAnagrafica(Me, 1)
                Me.Cursor = Cursors.Default

            Case 2
                '-> Fornitore

                Me.Cursor = Cursors.WaitCursor
                AperturaForm.NuovoInAnagrafica(Me, 2)
                Me.Cursor = Cursors.Default

            Case 3
                '-> Agente

                AperturaForm.NuovoAgenteInAnagrafica(Me)

            Case 4
                '-> Coadiutore
                MessageBox.Show("Funzione non ancora disponibile")
                ' Leaves before FiltraRecord, so the list is not reloaded for this type.
                Exit Sub
            ' Index 0, or -1 when nothing is chosen, shows the context menu instead of opening a
            ' record.
            Case Else
                Call VisMenuCOntext()
        End Select

        ' Reloads the grid after every case except 4.
        FiltraRecord()

    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        '-> Export Dati

        EsportaDati()

    End Sub


    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        '-> Bottone di Selezione del Nominativo

        SelezionaVoce()

    End Sub


    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
        '*****************************************
        '*** Cancellazione di più nominativi   ***
        '***  in un'unica soluzione            ***
        '*****************************************
        Try

            ' An empty grid has nothing to delete.
            If dgElencoNominativi.RowCount = 0 Then
                Exit Sub
            End If

            Dim intIDAnagrafica As Integer

            '-> Azzero la Collection
            CollectionClientiSelect.Clear()

            ' IDs are gathered first so the confirmation can state how many rows are affected. For
            ' example, three selected rows give "Procedere con l'eliminazione delle 3 voci
            ' selezionate?".
            For Each RowElencoNominativi As DataGridViewRow In dgElencoNominativi.SelectedRows
                '-> Colleziona gli elemnti selezionati
                intIDAnagrafica = RowElencoNominativi.Cells("IDAnagrafica_").Value
                '*** Aggiunge il record alla collection
                CollectionClientiSelect.Add(intIDAnagrafica)
            Next

            '-- Controllo di non aver selezionato il totale vuoto
            If CollectionClientiSelect.Count = 0 Then Exit Sub

            ' With one row, intIDAnagrafica still holds the ID read in the loop, which is that
            ' row's ID and is what gets deleted below.
            If CollectionClientiSelect.Count = 1 Then
                '*******************************************************************************
                '*** Assume che l'utente abbia selezionato un solo record da eliminare       ***
                '*** ed, in tale situazione gli pone il messaggio di sicurezza sulla         ***
                '*** cancellazione del record corrente e non del gruppo selezionato (anche  ***
                '*** se potrebbe accadere che ne abbia selezionato solo uno).               ***
                '*******************************************************************************
                If MessageBox.Show("Eliminare il record corrente?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    '-> Verifico se tutti gli elementi selezionati possono essere cancellati
                    If ConsentiEliminazione() = False Then
                        Exit Sub
                    End If
                    '*** Effettua la Rimozione del Nominativo Selezionato
                    EliminaNominativo(intIDAnagrafica)
                    FiltraRecord()

                Else
                    CollectionClientiSelect.Clear()
                    Exit Sub
                End If

            Else

                '*******************************************************************************
                '*** Visualizza un messaggio relativo alle n voci selezionate.         ***
                '*******************************************************************************
                If MessageBox.Show("Procedere con l'eliminazione delle " & CollectionClientiSelect.Count & " voci selezionate?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    '-> Verifico se tutti gli elementi selezionati possono essere cancellati
                    If ConsentiEliminazione() = False Then
                        Exit Sub
                    End If
                    '*** Effettua la Rimozione dei Nominativi Selezionati
                    For Each RowElencoNominativi As Integer In CollectionClientiSelect
                        ' Each ID is removed in turn, and the grid is reloaded once after the loop
                        ' rather than after each row.
                        EliminaNominativo(RowElencoNominativi)
                    Next
                    FiltraRecord()

                Else
                    CollectionClientiSelect.Clear()
                    Exit Sub
                End If
            End If

            '-> Svuoto l'array
            CollectionClientiSelect.Clear()

        Catch ex As Exception
            ' Any failure while collecting, checking or deleting is reported with the handler's
            ' name.
            MessageBox.Show("Errore in: Sub btnElimina_Click" & ControlChars.CrLf & ex.Message)
        End Try

    End Sub

    Private Sub btnAnteprimaStampa_Click(sender As Object, e As EventArgs) Handles btnAnteprimaStampa.Click

        '-> Opzione Singola
        Dim ReportNominativi As New StampaContatti()
        ReportNominativi.FIltraNuovoReport(_strFiltriReport)
        ' Shown modeless, so the list stays usable while the preview is open.
        ReportNominativi.Show()

    End Sub

    Private Sub btnArticoliAssociati_Click(sender As Object, e As EventArgs) Handles btnArticoliAssociati.Click
        '-> Mostra gli articoli associati all'anagrafica selezionata
        Dim myFormSelPagin As FormSelTipoStampaPag

        If Me.dgElencoNominativi.RowCount = 0 Then
            Exit Sub
        End If

        myFormSelPagin = New FormSelTipoStampaPag()
        myFormSelPagin.Owner = Me
        ' Tells the dialog which form opened it, using this form's Name.
        myFormSelPagin.FormChiamante = Me.Name
        myFormSelPagin.ShowDialog(Me)

    End Sub

    Private Sub btnInviaEmail_Click(sender As Object, e As EventArgs) Handles btnInviaEmail.Click
        '*************************************************************************
        '*** Apre il Form per l'invio delle email agli indirizzi selezionati   ***
        '***  nel NomNominativo.                                                ***
        '*************************************************************************
        Dim MyfrmMsgEmail As frmInviaEmail
        Dim strIndirizzi As String
        Dim stremailDaAggiungere As String
        Dim intCnt As Integer '-> Conta i record processati


        ' Needs at least one row, plus privilege 25 for the connected user; otherwise nothing
        ' opens.
        If Me.dgElencoNominativi.RowCount = 0 Then Exit Sub
        '-> Verifica i Privilegi per poter inviare delle email dal programma
        If Mod_SQL_UTENTI.verificaPrivilegi(25, VariabiliGlobali.intIDUtenteConnesso) = False Then
            '-> Utente senza Privilegi
            Exit Sub
        End If

        MyfrmMsgEmail = New frmInviaEmail()
        MyfrmMsgEmail.Owner = Me

        strIndirizzi = ""
        intCnt = 0

        ' Only selected rows contribute addresses, in the order SelectedRows returns them.
        For Each RowDaStampare As DataGridViewRow In Me.dgElencoNominativi.SelectedRows

            ' A row is taken when its address is non-empty and passes ValidaEmail, because the two
            ' tests are joined with AndAlso.
            stremailDaAggiungere = RowDaStampare.Cells("col_Email").Value
            '-> Aggiunta Email per il controllo
            If VerificaLunghezzaNulla.Len2(stremailDaAggiungere) <> 0 AndAlso ModVerificaURL_Email.ValidaEmail(stremailDaAggiungere) Then
                ' intCnt works as a flag: only the first accepted address goes to the recipient
                ' box, and later ones collect in strIndirizzi, skipping any already contained.
                ' Example: rows a, b, b give txtDestinatario "a; " and txtCCN "b; ".
                If intCnt = 0 Then
                    'Agiunge al Box Destinatario il primo indirizzo delle email dei contatti selezionati (Bug2601)
                    MyfrmMsgEmail.txtDestinatario.Text = stremailDaAggiungere & "; "

                    intCnt = intCnt + 1

                Else
                    If ("; " & strIndirizzi).Contains("; " & stremailDaAggiungere & "; ") = False Then
                        strIndirizzi = strIndirizzi & stremailDaAggiungere & "; "
                    End If
                End If

            End If

        Next
        '-> Ritorna le email tornate valide
        MyfrmMsgEmail.txtCCN.Text = strIndirizzi
        '-> Visualizza il form per l'invio Email
        MyfrmMsgEmail.ShowDialog()

    End Sub

    Private Sub btnCopiaInArchivi_Click(sender As Object, e As EventArgs) Handles btnCopiaInArchivi.Click

        If Me.dgElencoNominativi.RowCount = 0 Then Exit Sub

        '-> Copia uno dei record selezionati in archivio.

        '-> Azzero la Collection
        CollectionClientiSelect.Clear()

        ' Every selected ID is collected, and the whole collection is passed with the "Anagrafica"
        ' label to visCopiaInArchivi.
        For Each RowDaStampare As DataGridViewRow In Me.dgElencoNominativi.SelectedRows

            Dim intIDAnagrafica As Integer
            intIDAnagrafica = RowDaStampare.Cells("IDAnagrafica_").Value
            '-> Seleziono solo il testo del Nominativo che mi interessa
            '*** Aggiunge il record alla collection
            CollectionClientiSelect.Add(intIDAnagrafica)
        Next

        '-> Copia il Record in Archivio.
        AperturaForm.visCopiaInArchivi(Me, "Anagrafica", CollectionClientiSelect)

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' Resets the global choice only when no contact was picked, so an earlier selection
        ' survives cancelling.
        If VoceSelezionata = False Then
            VariabiliGlobali.intElementoSel = 0
        End If
        ' Setting DialogResult before Close makes a ShowDialog caller receive Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads the list on every click of the check box.
    ''' </summary>
    Private Sub chkNominativiConTesseraPunti_Click(sender As Object, e As EventArgs) Handles chkNominativiConTesseraPunti.Click
        '-> Filtra i record contenenti le tessere fedelta e i GG messi a disposizione
        FiltraRecord()

    End Sub

    Private Sub lnkAggiornaGarsavia_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAggiornaGarsavia.LinkClicked
        '-> Aprirà il Form per l'aggiornamento dell'elenco Marchi Vietato in base a quelli selezionati sulla Tabelle 'Piani Garsavia' (Impostato da anagrafica cliente)
        Dim frmAggiornaGarsaviaCliente As Form_AggiornaGarsaviaClienti
        Dim intIDAnagrafica As Integer

        If Me.dgElencoNominativi.RowCount = 0 Then
            Exit Sub
        End If

        ' Compares the displayed text exactly, so only the "Cliente" entry allows credit updates.
        ' The combo then gets focus so the user can change it.
        If Me.cmbTipoContatto.Text <> "Cliente" Then
            MessageBox.Show("Selezionare il tipo contatto Cliente per aggiornare il Garsavia.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.cmbTipoContatto.Focus()
            Exit Sub
        End If

        '-> Azzero la Collection
        CollectionClientiDaEsportare.Clear()

        For Each row As DataGridViewRow In Me.dgElencoNominativi.SelectedRows
            ' CInt turns the cell value into the Integer stored in the collection.
            intIDAnagrafica = CInt(row.Cells("IDAnagrafica_").Value)
            CollectionClientiDaEsportare.Add(intIDAnagrafica)
        Next

        frmAggiornaGarsaviaCliente = New Form_AggiornaGarsaviaClienti
        frmAggiornaGarsaviaCliente.Owner = Me
        ' The dialog receives the filled collection, which is cleared again the next time either
        ' link is used.
        frmAggiornaGarsaviaCliente.CollElemSelezionati = CollectionClientiDaEsportare
        frmAggiornaGarsaviaCliente.ShowDialog()

    End Sub

    Private Sub lnkAssociaListino_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAssociaListino.LinkClicked
        '-> Aprirà il Form per l'associazione dei clienti al Listino.
        Dim frmAssociaListino As Form_AssociaListino
        Dim IDAnagrafica As Integer

        If Me.dgElencoNominativi.RowCount = 0 Then
            Exit Sub
        End If

        ' Applies the same customer-only rule as the credit link, checked on the combo text.
        If Me.cmbTipoContatto.Text <> "Cliente" Then
            MessageBox.Show("Selezionare il tipo contatto Cliente per aggiornare il Garsavia.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.cmbTipoContatto.Focus()
            Exit Sub
        End If

        '-> Azzero la Collection
        CollectionClientiDaEsportare.Clear()

        For Each row As DataGridViewRow In Me.dgElencoNominativi.SelectedRows
            IDAnagrafica = CInt(row.Cells("IDAnagrafica_").Value)
            CollectionClientiDaEsportare.Add(IDAnagrafica)
        Next

        frmAssociaListino = New Form_AssociaListino
        frmAssociaListino.Owner = Me
        ' Hands the selected customer IDs to the price-list dialog, which is shown modally.
        frmAssociaListino.CollElemSelezionati = CollectionClientiDaEsportare
        frmAssociaListino.ShowDialog()

    End Sub

    Private Sub CheckMostraContattiDisabilitati_Click(sender As Object, e As EventArgs) Handles CheckMostraContattiDisabilitati.Click
        Me.Cursor = Cursors.WaitCursor
        FiltraRecord()
        _Agg_StatoCheckBox("CheckMostraContattiDisabilitati", Me.Name, CheckMostraContattiDisabilitati.Checked)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Me.cmbCategCliente.Text = Nothing
        FiltraRecord()
    End Sub

    Private Sub cmbCategCliente_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbCategCliente.SelectionChangeCommitted
        FiltraRecord()
    End Sub

    '-> voci del menu aperto da btnNewCliente quando non è scelto il tipo di contatto
    Private Sub MnuCliente_Click(sender As Object, e As EventArgs) Handles MnuCliente.Click
        Me.Cursor = Cursors.WaitCursor
        AperturaForm.NuovoInAnagrafica(Me, 1)
        Me.Cursor = Cursors.Default
        FiltraRecord()
    End Sub

    Private Sub MnuFornitore_Click(sender As Object, e As EventArgs) Handles MnuFornitore.Click
        Me.Cursor = Cursors.WaitCursor
        AperturaForm.NuovoInAnagrafica(Me, 2)
        Me.Cursor = Cursors.Default
        FiltraRecord()
    End Sub

    Private Sub MnuAgente_Click(sender As Object, e As EventArgs) Handles MnuAgente.Click
        AperturaForm.NuovoAgenteInAnagrafica(Me)
        FiltraRecord()
    End Sub

    Private Sub cmbTipoContatto_GotFocus(sender As Object, e As EventArgs) Handles cmbTipoContatto.GotFocus
        YellowColor(cmbTipoContatto)
    End Sub

    Private Sub cmbTipoContatto_LostFocus(sender As Object, e As EventArgs) Handles cmbTipoContatto.LostFocus
        WhiteColor(cmbTipoContatto)
    End Sub

    Private Sub txtCErcaPerINdirizzo_GotFocus(sender As Object, e As EventArgs) Handles txtCErcaPerINdirizzo.GotFocus
        YellowColor(txtCErcaPerINdirizzo)
    End Sub

    Private Sub txtCErcaPerINdirizzo_LostFocus(sender As Object, e As EventArgs) Handles txtCErcaPerINdirizzo.LostFocus
        WhiteColor(txtCErcaPerINdirizzo)
    End Sub

    Private Sub txtCercaPerTelefonoCellFax_GotFocus(sender As Object, e As EventArgs) Handles txtCercaPerTelefonoCellFax.GotFocus
        YellowColor(txtCercaPerTelefonoCellFax)
    End Sub

    Private Sub txtCercaPerTelefonoCellFax_LostFocus(sender As Object, e As EventArgs) Handles txtCercaPerTelefonoCellFax.LostFocus
        WhiteColor(txtCercaPerTelefonoCellFax)
    End Sub

    Private Sub txtCercaPerTelefonoCellFax_TextChanged(sender As Object, e As EventArgs) Handles txtCercaPerTelefonoCellFax.TextChanged
        FiltraRecord()
    End Sub

    '-> partita iva e codice fiscale non validi evidenziati in rosso
    Private Sub dgElencoNominativi_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles dgElencoNominativi.CellFormatting
        Try
            If e.RowIndex < 0 OrElse e.Value Is Nothing OrElse TypeOf e.Value Is DBNull Then Exit Sub

            Dim ColonnaCorrente As String = dgElencoNominativi.Columns(e.ColumnIndex).Name
            Dim strValore As String = e.Value.ToString

            If ColonnaCorrente = "col_Piva" AndAlso Len2(strValore) <> 0 Then
                If VerificaPartitaIva.ControllaPartitaIva(strValore) = False Then
                    e.CellStyle.BackColor = Color.OrangeRed
                End If
            End If

            If ColonnaCorrente = "col_CodiceFiscale" AndAlso Len2(strValore) <> 0 AndAlso Not IsNumeric(strValore) Then
                If VerificaPartitaIva.Verifica_CodiceFiscale(strValore) = False Then
                    e.CellStyle.BackColor = Color.OrangeRed
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Column widths come from the configuration file, one value per col_ column and form name.
    ''' </summary>
    Private Sub SetupDataGridView()
        For Each col As DataGridViewColumn In dgElencoNominativi.Columns
            If col.Name.StartsWith("col_") AndAlso col.Visible Then col.Width = _DimColInAnagrafica(col.Name, Me.Name)
        Next
    End Sub

    ''' <summary>
    ''' Writes the current widths of the same columns back to the configuration file.
    ''' </summary>
    Private Sub AggiornaDimCOlonne()
        For Each col As DataGridViewColumn In dgElencoNominativi.Columns
            If col.Name.StartsWith("col_") AndAlso col.Visible Then _Agg_DimColInAnagrafica(col.Name, Me.Name, col.Width)
        Next
    End Sub

    ''' <summary>
    ''' Opens the Cliente / Fornitore / Agente menu under the new-contact button.
    ''' </summary>
    Private Sub VisMenuCOntext()
        ContextMenuRicerca.Show(btnNewCliente, 0, btnNewCliente.Height)
    End Sub

    ''' <summary>
    ''' Reloads the list from ANAGRAFICA with the search boxes, the contact type and the check
    ''' boxes, as Form_RicercaNominativi.Filtra does; the filter is kept for the print.
    ''' </summary>
    Public Sub FiltraRecord()
        Try
            Dim _strFiltro As New System.Text.StringBuilder
            Dim DSElencoNominativi As DataSet
            If Len2(txtCercaXRagSociale.Text) Then
                If opzCheiniziaPerDescr.Checked Then
                    _strFiltro.Append("AND ANAGRAFICA.DescrizioneNominativo LIKE '" & Trim(Apici(txtCercaXRagSociale.Text)) & "%' ")
                Else
                    _strFiltro.Append("AND ANAGRAFICA.DescrizioneNominativo LIKE '%" & Trim(Apici(txtCercaXRagSociale.Text)) & "%' ")
                End If
            End If
            If Len2(txtCercaCodCliente.Text) Then
                _strFiltro.Append("AND ANAGRAFICA.Codice LIKE '" & Trim(Apici(txtCercaCodCliente.Text)) & "%' ")
            End If
            If Len2(txtCercaXPIva.Text) Then
                _strFiltro.Append("AND (ANAGRAFICA.Piva LIKE '" & Trim(Apici(txtCercaXPIva.Text)) & "%' OR ANAGRAFICA.CodiceFiscale LIKE '" & Trim(Apici(txtCercaXPIva.Text)) & "%') ")
            End If
            If Len2(txtCercaPerComune.Text) Then
                _strFiltro.Append("AND ANAGRAFICA.Città LIKE '" & Trim(Apici(txtCercaPerComune.Text)) & "%' ")
            End If
            If Len2(txtCercaXProvincia.Text) Then
                _strFiltro.Append("AND ANAGRAFICA.Provincia LIKE '" & Trim(Apici(txtCercaXProvincia.Text)) & "%' ")
            End If
            If Len2(txtCErcaPerINdirizzo.Text) Then
                If opzCheIniziaIndirizzo.Checked Then
                    _strFiltro.Append("AND ANAGRAFICA.Indirizzo LIKE '" & Trim(Apici(txtCErcaPerINdirizzo.Text)) & "%' ")
                ElseIf opzCheContieneIndirizzo.Checked Then
                    _strFiltro.Append("AND ANAGRAFICA.Indirizzo LIKE '%" & Trim(Apici(txtCErcaPerINdirizzo.Text)) & "%' ")
                End If
            End If
            If Len2(txtCercaPerTelefonoCellFax.Text) Then
                _strFiltro.Append("AND (ANAGRAFICA.Telefono LIKE '" & Trim(Apici(txtCercaPerTelefonoCellFax.Text)) & "%' OR ANAGRAFICA.Telefono2 LIKE '" & Trim(Apici(txtCercaPerTelefonoCellFax.Text)) & "%' OR ANAGRAFICA.Cellulare LIKE '" & Trim(Apici(txtCercaPerTelefonoCellFax.Text)) & "%' OR ANAGRAFICA.Fax LIKE '" & Trim(Apici(txtCercaPerTelefonoCellFax.Text)) & "%') ")
            End If

            Dim bitCliente As Boolean = True
            Dim bitFornitore As Boolean = True
            intIDTipoContatto = Me.cmbTipoContatto.SelectedIndex

            If intIDTipoContatto > 0 Then
                Select Case intIDTipoContatto
                    Case 1 'cliente
                        _strFiltro.Append("AND ANAGRAFICA.bitCliente = '" & bitCliente & "' ")
                    Case 2 'fornitore
                        _strFiltro.Append("AND ANAGRAFICA.bitFornitore = '" & bitFornitore & "' ")
                    Case Else
                        _strFiltro.Append("AND ANAGRAFICA.TipoContatto = '" & intIDTipoContatto & "' ")
                End Select
            End If

            Dim intIDCateg As Integer = Me.cmbCategCliente.SelectedValue
            If Len2(Me.cmbCategCliente.Text) And cmbTipoContatto.Text <> "Tutti" Then 'filtro con la categoria cliente solo se filtri clienti
                _strFiltro.Append("AND ANAGRAFICA.IDcategoriaCliente = '" & intIDCateg & "' ")
            End If
            If chkNominativiConTesseraPunti.Checked Then 'solo i contatti con tessera punti
                _strFiltro.Append("AND ISNULL(ANAGRAFICA.CodTesseraPunti, '') <> '' ")
            End If
            If CheckMostraContattiDisabilitati.Checked = False Then 'mostro solo i contatti abilitati
                _strFiltro.Append("AND ANAGRAFICA.bitDisabilita <> '" & True & "' ")
            End If
            Dim Strsql As String = "SELECT ANAGRAFICA.*, ANAGRAFICA_1.DescrizioneNominativo AS AgenteAssociato " & _
            "FROM ANAGRAFICA LEFT OUTER JOIN " & _
            "ANAGRAFICA AS ANAGRAFICA_1 ON ANAGRAFICA.IDAgenteAssociato = ANAGRAFICA_1.IDAnagrafica " & _
            "WHERE ANAGRAFICA.IDAnagrafica > 0 " & _strFiltro.ToString.Substring(0) & _
                " ORDER BY ANAGRAFICA.DescrizioneNominativo"

            _strFiltriReport = _strFiltro.ToString.Substring(0)

            DSElencoNominativi = cl._DataSet(Strsql, "ANAGRAFICA")

            dgElencoNominativi.AutoGenerateColumns = False
            dgElencoNominativi.DataSource = DSElencoNominativi
            dgElencoNominativi.DataMember = "ANAGRAFICA"
            DSElencoAnagrafica = DSElencoNominativi

            For i As Integer = 0 To DSElencoAnagrafica.Tables("ANAGRAFICA").Rows.Count - 1
                If DSElencoAnagrafica.Tables("ANAGRAFICA").Rows(i)("bitDisabilita") = True Then
                    dgElencoNominativi.Rows(i).DefaultCellStyle.BackColor = Color.Salmon
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Hands either the filtered list or the selected rows to the export window.
    ''' </summary>
    Private Sub EsportaDati()
        CollectionClientiDaEsportare.Clear()
        For Each row As DataGridViewRow In Me.dgElencoNominativi.SelectedRows
            CollectionClientiDaEsportare.Add(CInt(row.Cells("IDAnagrafica_").Value))
        Next
        AperturaForm.visEsportaClienti(Me, DSElencoAnagrafica, CollectionClientiDaEsportare, opzExportaFiltrati.Checked, cmbTipoContatto.Text)
    End Sub

    ''' <summary>
    ''' Called by FormSelTipoStampaPag: prints the contacts of the current filter
    ''' ("StampaFiltro") or only the selected rows ("StampaSelezione").
    ''' </summary>
    Public Sub SelTIpoStampa(ByVal TipoRecord As String)
        Dim strFiltro As String = _strFiltriReport
        If TipoRecord = "StampaSelezione" Then
            Dim IDs As New List(Of String)
            For Each row As DataGridViewRow In Me.dgElencoNominativi.SelectedRows
                IDs.Add(CInt(row.Cells("IDAnagrafica_").Value).ToString)
            Next
            strFiltro = "AND ANAGRAFICA.IDAnagrafica IN (" & String.Join(",", IDs) & ") "
        End If
        Dim ReportNominativi As New StampaContatti()
        ReportNominativi.FIltraNuovoReport(strFiltro)
        ReportNominativi.Show()
    End Sub

End Class
