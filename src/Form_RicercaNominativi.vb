' Lets the user search the ANAGRAFICA contact table and then pick, add, delete or link a contact.
' A caller first calls Visualizza to record the calling form, the document type and the contact
' type, and then shows the form. Load restores the saved checkbox state, fills the category list
' and runs Filtra. Filtra rebuilds a SQL WHERE clause from every search box and combo whenever any
' of them changes, rebinds the grid and keeps the filter text for the print preview. A chosen ID
' leaves through the shared intElementoSel and IndiceSelezionato, or is written into the owning
' Form_Documenti when linking; closing without a choice sets intElementoSel to 0.
Imports Bukimedia.PrestaSharp.Entities.AuxEntities
Imports System.Text

Public Class Form_RicercaNominativi

    ''' <summary>
    ''' Set to True once a row has actually been chosen; FormClosed and Cancel_Button_Click read it
    ''' to decide whether intElementoSel must be reset to 0.
    ''' </summary>
    Dim VoceSelezionata As Boolean

    ''' <summary>
    ''' When True, SelezionaVoce only records the chosen ID and leaves the form open instead of
    ''' closing it.
    ''' </summary>
    Public bitApriXAssociazNominativo As Boolean 'booleana che identifica se si apre il form solo per associare un cliente ad un nuovo nominativo

    ''' <summary>
    ''' Index of the current grid row, refreshed by each selection handler before the ID is read
    ''' from it.
    ''' </summary>
    Private numriga As Integer

    ''' <summary>
    ''' Holds the IDs gathered from the selected grid rows by btnElimina_Click, which
    ''' ConsentiEliminazione then walks; each exit of the delete flow and FormClosed empty it, so
    ''' IDs never carry over to the next deletion.
    ''' </summary>
    Private CollectionClientiSelect As New Collection
    Private CollectionClientiDaEsportare As New Collection

    ''' <summary>
    ''' The form that opened the search, set by Visualizza; SelezionaVoce compares its Name with
    ''' Form_Articoli to decide whether to check for disabled contacts.
    ''' </summary>
    Private FormAttivo As New Form
    ''' <summary>
    ''' The document type passed to Visualizza; any nonzero value makes SelezionaVoce warn about
    ''' disabled contacts.
    ''' </summary>
    Private intIDTipoDocAttivo As Integer
    ''' <summary>
    ''' Index into cmbTipoContatto: 0 all, 1 customers, 2 suppliers, 3 agents, 4 carriers, going by
    ''' the titles and the cases in btnNewCliente; Filtra and btnNewCliente read it again from the
    ''' combo each time.
    ''' </summary>
    Private intIDTipoContatto As Integer
    ''' <summary>
    ''' ID read from column 0 when Enter is pressed in the grid.
    ''' </summary>
    Private intIDAnagrafica As Integer
    ''' <summary>
    ''' The last DataSet bound by Filtra, kept for colouring disabled rows and for SpostaUltimaRiga.
    ''' </summary>
    Dim DSElencoAnagrafica As DataSet

    ''' <summary>
    ''' Only the AND conditions of the last search, without SELECT or ORDER BY; they are handed to
    ''' StampaContatti so the printout matches the grid.
    ''' </summary>
    Dim _strFiltriReport As String

    ''' <summary>
    ''' ID of the contact picked through SelezionaVoce; it stays -1 when no choice was made that
    ''' way.
    ''' </summary>
    Public Property IndiceSelezionato As Integer = -1
    ''' <summary>
    ''' Must run before the form is shown, because Load's first Filtra reads the combo index set
    ''' here. The listed document types force the contact type: for example, intIDTipoDoc 4 selects
    ''' index 2 and the title Ricerca Fornitori, whatever int_TipoContatto was. Any other document
    ''' type keeps the value passed in.
    ''' </summary>
    Public Sub Visualizza(ByVal frm As System.Windows.Forms.Form, _
                          ByVal intIDTipoDoc As Integer, int_TipoContatto As Integer)
        FormAttivo = frm

        intIDTipoDocAttivo = intIDTipoDoc
        intIDTipoContatto = int_TipoContatto

        Select Case intIDTipoDoc
            Case 1, 2, 5, 6, 7, 8, 12, 16
                intIDTipoContatto = 1
            Case 4, 10, 11, 13, 14
                intIDTipoContatto = 2
        End Select

        Me.cmbTipoContatto.SelectedIndex = intIDTipoContatto

        If intIDTipoContatto = 1 Then
            Me.Text = "Ricerca Clienti"
        ElseIf intIDTipoContatto = 2 Then
            Me.Text = "Ricerca Fornitori"
        ElseIf intIDTipoContatto = 3 Then
            Me.Text = "Ricerca Agenti"
        ElseIf intIDTipoContatto = 4 Then
            Me.Text = "Ricerca Vettori"
        Else
            Me.Text = "Ricerca Nominativo"
        End If

    End Sub

    ''' <summary>
    ''' Runs on every close, whether by Enter, OK, Cancel or the window button. Without a recorded
    ''' choice the shared intElementoSel is set to 0 so the caller sees no selection, and the delete
    ''' list is emptied.
    ''' </summary>
    Private Sub Form_ElencoAnagrafica_FormClosed(ByVal sender As Object, _
                                                 ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If VoceSelezionata = False Then 'se non ho selezionato nulla significa che è stata premuta ESC
            intElementoSel = 0
        End If
        CollectionClientiSelect.Clear()
    End Sub
    ''' <summary>
    ''' The category list is filled before its text is cleared, so the form opens with no category
    ''' filter. The checkbox is restored before the first Filtra, so the first list already honours
    ''' it.
    ''' </summary>
    Private Sub Form_RicercaNominativi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        Me.ActiveControl = txtCercaXRagSociale
        PopolaCategoriaCliente()
        Me.cmbCategCliente.Text = Nothing
        CheckMostraContattiDisabilitati.Checked = _VisStatoCheckBox("CheckMostraContattiDisabilitati", Me.Name)
        Filtra()
    End Sub
    ''' <summary>
    ''' Binds the category combo to TabCategoriaCliente, showing CategoriaCliente and returning
    ''' IDcategoriaCliente as SelectedValue, which Filtra uses for the category condition.
    ''' </summary>
    Public Sub PopolaCategoriaCliente()
        Dim DSCategorie As DataSet = SQL_DSCategoriaCliente(Nothing)
        Me.cmbCategCliente.DataSource = DSCategorie.Tables("TabCategoriaCliente")
        Me.cmbCategCliente.DisplayMember = "CategoriaCliente"
        Me.cmbCategCliente.ValueMember = "IDcategoriaCliente"
    End Sub

    ''' <summary>
    ''' Refreshes the list, then moves the selection and the current cell to the last row, column 1;
    ''' with 5 rows it selects row index 4. An empty result gives index -1, which Rows rejects.
    ''' </summary>
    Public Sub SpostaUltimaRiga()
        Filtra()

        Dim numrighe As Integer = Me.dgElencoNominativi.Rows.Count - 1

        Me.dgElencoNominativi.DataSource = DSElencoAnagrafica
        Me.dgElencoNominativi.Rows(numrighe).Selected = True
        Me.dgElencoNominativi.CurrentCell = Me.dgElencoNominativi.Item(1, numrighe)

    End Sub
    Private Sub dgElencoNominativi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgElencoNominativi.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter is swallowed so the grid doesn't move down a row before the current row is
            ' read.
            e.SuppressKeyPress = True

        End If
        ' Stores column 0 only in the private intIDAnagrafica and closes with OK. VoceSelezionata
        ' is left as it was, so FormClosed sets intElementoSel to 0 unless an earlier selection
        ' has already set VoceSelezionata.
        If e.KeyCode = Keys.Enter And Me.dgElencoNominativi.RowCount <> 0 Then
            numriga = Me.dgElencoNominativi.CurrentRow.Index
            intIDAnagrafica = CInt(Me.dgElencoNominativi.Item(0, numriga).Value)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Walks the IDs in CollectionClientiSelect and stops at the first one that has documents or
    ''' movements; an ID of 0 counts as deletable. If such an ID is found the user must confirm, and
    ''' answering No empties the collection and returns False. With an empty collection CapPer keeps
    ''' its default of False, so the question still appears; btnElimina_Click never calls it that
    ''' way.
    ''' </summary>
    Public Function ConsentiEliminazione() As Boolean
        Dim CapDoc As Boolean, CapMov As Boolean
        Dim CapPer As Boolean
        Dim intIDAnagrafica As Integer

        For Each intIDAnagrafica In CollectionClientiSelect
            ' Comparing an Integer with Nothing compares it with 0.
            If intIDAnagrafica <> Nothing Then
                CapDoc = SQL_verEsistenzaDocPerNominativo(intIDAnagrafica)
                CapMov = verEsistenzaMovimentiPerNominativo(intIDAnagrafica)

                If (CapDoc = True Or CapMov = True) Then
                    CapPer = False
                Else
                    CapPer = True
                End If
            Else
                CapPer = True
            End If
            If CapPer = False Then Exit For
        Next intIDAnagrafica

        If CapPer = False Then
            If MessageBox.Show("Esistono dei Documenti associati!" & vbNewLine & _
                               "Vuoi proseguire comunque? ", "Attenzione: ", _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                ConsentiEliminazione = True
            Else
                CollectionClientiSelect.Clear()
                ConsentiEliminazione = False
            End If

        Else
            ConsentiEliminazione = True

        End If
    End Function
    ''' <summary>
    ''' Deletes one contact through SQL_ProcEliminazioneNominativo, then reruns Filtra so the grid
    ''' drops that contact.
    ''' </summary>
    Public Sub EliminaNominativo(intIDAnagrafica As Integer)
        SQL_ProcEliminazioneNominativo(intIDAnagrafica)

        Filtra()

    End Sub


    ''' <summary>
    ''' Each entry box turns yellow on focus and white again on leaving, through the shared
    ''' YellowColor and WhiteColor helpers.
    ''' </summary>
    Private Sub txtCercaXRagSociale_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXRagSociale.GotFocus
        YellowColor(txtCercaXRagSociale)
    End Sub
    Private Sub txtCercaXRagSociale_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXRagSociale.LostFocus
        WhiteColor(txtCercaXRagSociale)
    End Sub
    Private Sub txtCercaXRagSociale_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        txtCercaXRagSociale.KeyUp
        ' The Down arrow moves focus into the results grid so a row can be picked without the
        ' mouse; the code and VAT boxes do the same.
        If e.KeyCode = Keys.Down Then
            Me.dgElencoNominativi.Focus()
        End If
    End Sub
    Private Sub txtCercaXCodCliente_GotFocus(sender As Object, e As EventArgs) Handles txtCercaCodCliente.GotFocus
        YellowColor(txtCercaCodCliente)
    End Sub
    Private Sub txtCercaXCodCliente_LostFocus(sender As Object, e As EventArgs) Handles _
        txtCercaCodCliente.LostFocus
        WhiteColor(txtCercaCodCliente)
    End Sub
    Private Sub txtCercaXCodCliente_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCercaCodCliente.KeyUp
        If e.KeyCode = Keys.Down Then
            Me.dgElencoNominativi.Focus()
        End If
    End Sub
    Private Sub txtCercaXPIva_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCercaXPIva.KeyUp
        If e.KeyCode = Keys.Down Then
            Me.dgElencoNominativi.Focus()
        End If
    End Sub
    Private Sub txtCercaXPIva_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXPIva.GotFocus
        YellowColor(txtCercaXPIva)
    End Sub
    Private Sub txtCercaXPIva_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXPIva.LostFocus
        WhiteColor(txtCercaXPIva)
    End Sub
    Private Sub txtCercaPerComune_GotFocus(sender As Object, e As EventArgs) Handles txtCercaPerComune.GotFocus
        YellowColor(Me.txtCercaPerComune)
    End Sub
    Private Sub txtCercaPerComune_LostFocus(sender As Object, e As EventArgs) Handles txtCercaPerComune.LostFocus
        WhiteColor(Me.txtCercaPerComune)
    End Sub

    ''' <summary>
    ''' Every change in a search box reruns the whole query, so the grid always reflects the current
    ''' text.
    ''' </summary>
    Private Sub txtCercaXRagSociale_TextChanged(sender As Object, e As EventArgs) Handles txtCercaXRagSociale.TextChanged
        Filtra()
    End Sub
    Private Sub txtCercaXCodCliente_TextChanged(sender As Object, e As EventArgs) Handles txtCercaCodCliente.TextChanged
        Filtra()
    End Sub
    Private Sub txtCercaXPIva_TextChanged(sender As Object, e As EventArgs) Handles txtCercaXPIva.TextChanged
        Filtra()
    End Sub
    Private Sub txtCercaPerComune_TextChanged(sender As Object, e As EventArgs) Handles txtCercaPerComune.TextChanged
        Filtra()
    End Sub
    ''' <summary>
    ''' Builds the query on the base condition IDAnagrafica &gt; 0 so that each filter can start
    ''' with AND. For example, name text ros with the starts-with option and nothing else gives
    ''' WHERE ANAGRAFICA.IDAnagrafica &gt; 0 AND ANAGRAFICA.DescrizioneNominativo LIKE 'ros%'
    ''' followed by the ORDER BY. Any error is shown in a message box instead of being raised.
    ''' </summary>
    Public Sub Filtra()
        Try
            Dim _strFiltro As New StringBuilder
            Dim DSElencoNominativi As DataSet
            ' The name matches as a prefix or, with the other option, anywhere in the text; each
            ' box's content goes through Apici and Trim before being placed inside quotes.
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
                ' One entry is matched as a prefix against both the VAT number and the tax code.
                _strFiltro.Append("AND (ANAGRAFICA.Piva LIKE '" & Trim(Apici(txtCercaXPIva.Text)) & "%' OR ANAGRAFICA.CodiceFiscale LIKE '" & Trim(Apici(txtCercaXPIva.Text)) & "%') ")
            End If
            If Len2(txtCercaPerComune.Text) Then
                _strFiltro.Append("AND ANAGRAFICA.Città LIKE '" & Trim(Apici(txtCercaPerComune.Text)) & "%' ")
            End If
            If Len2(txtCercaXProvincia.Text) Then
                _strFiltro.Append("AND ANAGRAFICA.Provincia LIKE '" & Trim(Apici(txtCercaXProvincia.Text)) & "%' ")
            End If
            If Len2(txtCErcaPerINdirizzo.Text) Then
                ' When neither address option is checked, no address condition is added.
                If opzCheIniziaIndirizzo.Checked Then
                    _strFiltro.Append("AND ANAGRAFICA.Indirizzo LIKE '" & Trim(Apici(txtCErcaPerINdirizzo.Text)) & "%' ")
                ElseIf opzCheContieneIndirizzo.Checked Then
                    _strFiltro.Append("AND ANAGRAFICA.Indirizzo LIKE '%" & Trim(Apici(txtCErcaPerINdirizzo.Text)) & "%' ")
                End If
            End If
            If Len2(txtCercaPerTelefonoCellFax.Text) Then
                ' One number is matched as a prefix against both phones, the mobile and the fax.
                _strFiltro.Append("AND (ANAGRAFICA.Telefono LIKE '" & Trim(Apici(txtCercaPerTelefonoCellFax.Text)) & "%' OR ANAGRAFICA.Telefono2 LIKE '" & Trim(Apici(txtCercaPerTelefonoCellFax.Text)) & "%' OR ANAGRAFICA.Cellulare LIKE '" & Trim(Apici(txtCercaPerTelefonoCellFax.Text)) & "%' OR ANAGRAFICA.Fax LIKE '" & Trim(Apici(txtCercaPerTelefonoCellFax.Text)) & "%') ")
            End If

            Dim bitCliente As Boolean = True
            Dim bitFornitore As Boolean = True
            ' The contact type is read from the combo index on each call, so whatever the combo
            ' now shows overrides the value Visualizza set.
            intIDTipoContatto = Me.cmbTipoContatto.SelectedIndex

            If intIDTipoContatto <> 0 Then
                Select Case intIDTipoContatto
                    Case 1 'cliente
                        ' The Boolean is concatenated as its text, so the condition reads
                        ' bitCliente = 'True'.
                        _strFiltro.Append("AND ANAGRAFICA.bitCliente = '" & bitCliente & "' ")
                    Case 2 'fornitore
                        _strFiltro.Append("AND ANAGRAFICA.bitFornitore = '" & bitFornitore & "' ")
                    Case Else
                        ' Index 3 and above are compared directly with TipoContatto; for example,
                        ' 3 gives TipoContatto = '3'.
                        _strFiltro.Append("AND ANAGRAFICA.TipoContatto = '" & intIDTipoContatto & "' ")
                End Select

            End If

            Dim intIDCateg As Integer = Me.cmbCategCliente.SelectedValue
            ' The category applies only when its combo shows text and the contact-type combo isn't
            ' on Tutti; an empty category text, as left by LinkLabel1, removes the condition.
            If Len2(Me.cmbCategCliente.Text) And cmbTipoContatto.Text <> "Tutti" Then 'filtro con la categoria cliente solo se filtri clienti
                _strFiltro.Append("AND ANAGRAFICA.IDcategoriaCliente = '" & intIDCateg & "' ")
            End If
            If CheckMostraContattiDisabilitati.Checked = False Then 'mostro solo i contatti abilitati
                ' Concatenating True gives bitDisabilita <> 'True', which hides disabled contacts.
                _strFiltro.Append("AND ANAGRAFICA.bitDisabilita <> '" & True & "' ")
            End If
            ' The self-join on IDAgenteAssociato adds the agent's name as AgenteAssociato, and
            ' LEFT OUTER keeps contacts that have no agent.
            Dim Strsql As String = "SELECT ANAGRAFICA.*, ANAGRAFICA_1.DescrizioneNominativo AS AgenteAssociato " & _
            "FROM ANAGRAFICA LEFT OUTER JOIN " & _
            "ANAGRAFICA AS ANAGRAFICA_1 ON ANAGRAFICA.IDAgenteAssociato = ANAGRAFICA_1.IDAnagrafica " & _
            "WHERE ANAGRAFICA.IDAnagrafica > 0 " & _strFiltro.ToString.Substring(0) & _
                " ORDER BY ANAGRAFICA.DescrizioneNominativo"

            _strFiltriReport = _strFiltro.ToString.Substring(0)

            DSElencoNominativi = New DataSet
            DSElencoNominativi = cl._DataSet(Strsql, "ANAGRAFICA")

            ' With auto generation off, only the designer's columns are shown, each bound through
            ' its DataPropertyName.
            dgElencoNominativi.AutoGenerateColumns = False
            dgElencoNominativi.DataSource = DSElencoNominativi
            dgElencoNominativi.DataMember = "ANAGRAFICA"
            DSElencoAnagrafica = DSElencoNominativi

            Try
                ' Colours disabled contacts salmon. It relies on grid row i being table row i, and
                ' any error here is swallowed so the list still shows.
                For i As Integer = 0 To DSElencoAnagrafica.Tables("ANAGRAFICA").Rows.Count - 1
                    If DSElencoAnagrafica.Tables("ANAGRAFICA").Rows(i)("bitDisabilita") = True Then
                        dgElencoNominativi.Rows(i).DefaultCellStyle.BackColor = Color.Salmon
                    End If

                Next
            Catch ex As Exception

            End Try


        Catch ex As Exception
            MessageBox.Show("Errore in: Sub Filtra" & vbNewLine & ex.Message)
        End Try
    End Sub
    Private Sub cmbTipoContatto_GotFocus(sender As Object, e As EventArgs) Handles cmbTipoContatto.GotFocus
        YellowColor(cmbTipoContatto)
    End Sub
    Private Sub cmbTipoContatto_LostFocus(sender As Object, e As EventArgs) Handles cmbTipoContatto.LostFocus
        WhiteColor(cmbTipoContatto)
    End Sub
    ''' <summary>
    ''' Only a change the user commits raises this event; setting SelectedIndex in Visualizza does
    ''' not.
    ''' </summary>
    Private Sub cmbTipoContatto_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbTipoContatto.SelectionChangeCommitted
        intIDTipoContatto = Me.cmbTipoContatto.SelectedIndex
        Filtra()
    End Sub
    Private Sub dgElencoNominativi_DoubleClick(sender As Object, e As EventArgs) Handles dgElencoNominativi.DoubleClick
        SelezionaVoce()
    End Sub
    ''' <summary>
    ''' Reads the ID from the IDAnagrafica_ column of the current row into the shared intElementoSel
    ''' and IndiceSelezionato. In association mode the form stays open. Otherwise, when a document
    ''' type was given or the caller is Form_Articoli, a disabled contact needs the user's consent,
    ''' which triggers Aggiorna_BitDisabilitaInAnagrafica before closing. Refusing clears
    ''' VoceSelezionata, so the ID already written to intElementoSel is reset to 0 when the form
    ''' later closes without another choice.
    ''' </summary>
    Public Sub SelezionaVoce()
        If Me.dgElencoNominativi.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            VoceSelezionata = True
        End If

        numriga = Me.dgElencoNominativi.CurrentRow.Index
        intElementoSel = Me.dgElencoNominativi.Item("IDAnagrafica_", numriga).Value
        IndiceSelezionato = intElementoSel

        'Se ho chiamato il form da associa al nominativo faccio solo la selezione 
        'altrimenti chiudo il form
        If bitApriXAssociazNominativo = False Then

            ' intIDTipoDocAttivo <> Nothing holds for any nonzero document type.
            If intIDTipoDocAttivo <> Nothing Or FormAttivo.Name = "Form_Articoli" Then
                If Recupera_BitDisabilitaInAnagrafica(intElementoSel) Then
                    If MessageBox.Show("Il contatto selezionato non è abilitato. Vuoi selezionarlo e riabilitarlo?", "Attenzione!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.No Then
                        VoceSelezionata = False
                        Exit Sub
                    Else
                        Aggiorna_BitDisabilitaInAnagrafica(intElementoSel)
                    End If
                End If
            End If

            Me.Close()
        End If
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Clears only the category text; the list isn't refreshed until the next Filtra.
        Me.cmbCategCliente.Text = Nothing
    End Sub
    ''' <summary>
    ''' Picking a category refilters; Filtra already reports its own errors, so this outer Try only
    ''' catches whatever escapes it.
    ''' </summary>
    Private Sub SelectionChangeCommitted_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCategCliente.SelectionChangeCommitted
        Try
            Filtra()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub txtCercaXProvincia_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCercaXProvincia.GotFocus
        YellowColor(Me.txtCercaXProvincia)
    End Sub
    Private Sub txtCercaXProvincia_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCercaXProvincia.LostFocus
        WhiteColor(Me.txtCercaXProvincia)
    End Sub
    Private Sub txtCercaXProvincia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        txtCercaXProvincia.TextChanged
        Filtra()
    End Sub
    Private Sub txtCErcaPerINdirizzo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        txtCErcaPerINdirizzo.TextChanged
        Filtra()
    End Sub
    Private Sub txtCErcaPerINdirizzo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCErcaPerINdirizzo.GotFocus
        YellowColor(Me.txtCErcaPerINdirizzo)
    End Sub
    Private Sub txtCErcaPerINdirizzo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCErcaPerINdirizzo.LostFocus
        WhiteColor(Me.txtCErcaPerINdirizzo)
    End Sub
    Private Sub txtCercaPerTelefonoCellFax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        txtCercaPerTelefonoCellFax.TextChanged
        Filtra()
    End Sub
    Private Sub txtCercaPerTelefonoCellFax_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        txtCercaPerTelefonoCellFax.GotFocus
        YellowColor(txtCercaPerTelefonoCellFax)
    End Sub
    Private Sub txtCercaPerTelefonoCellFax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        txtCercaPerTelefonoCellFax.LostFocus
        WhiteColor(txtCercaPerTelefonoCellFax)
    End Sub
    ''' <summary>
    ''' Runs for every painted cell. A non-empty VAT value that fails ControllaPartitaIva, or a
    ''' non-numeric tax code that fails Verifica_CodiceFiscale, gets an orange-red background.
    ''' Errors are ignored so painting continues.
    ''' </summary>
    Private Sub dgElencoNominativi_CellFormatting(ByVal sender As Object, _
                                                  ByVal e As DataGridViewCellFormattingEventArgs) Handles dgElencoNominativi.CellFormatting
        Try
            Dim i As Integer = e.RowIndex
            Dim dg As DataGridView = CType(sender, DataGridView)
            Dim ColonnaCorrente As String
            Dim strPiva As String
            Dim NuovoColoreSfondoCella As Color

            ColonnaCorrente = dg.Columns(e.ColumnIndex).Name
            NuovoColoreSfondoCella = Color.OrangeRed

            If ColonnaCorrente = "Piva_" Then
                If Not TypeOf e.Value Is DBNull Then
                    strPiva = Me.dgElencoNominativi.Item("Piva_", i).Value
                    If Len2(strPiva) Then
                        If VerificaPartitaIva.ControllaPartitaIva(strPiva) = False Then
                            Me.dgElencoNominativi.Rows(i).Cells("Piva_").Style.BackColor = NuovoColoreSfondoCella
                        End If
                    End If


                End If
            End If
            If ColonnaCorrente = "CodiceFiscale_" Then
                If Not TypeOf e.Value Is DBNull Then
                    Dim Codf As String = Me.dgElencoNominativi.Item("CodiceFiscale_", i).Value
                    ' A purely numeric code skips the tax code check.
                    If Len2(Codf) And Not IsNumeric(Codf) Then
                        If VerificaPartitaIva.Verifica_CodiceFiscale(Me.dgElencoNominativi.Item("CodiceFiscale_", i).Value) = False Then
                            Me.dgElencoNominativi.Rows(i).Cells("CodiceFiscale_").Style.BackColor = NuovoColoreSfondoCella
                        End If
                    End If


                End If
            End If

        Catch

        End Try

    End Sub
    ''' <summary>
    ''' Refilters first, then saves the checkbox state under this form's name so that Load restores
    ''' it next time.
    ''' </summary>
    Private Sub CheckMostraContattiDisabilitati_Click(sender As Object, e As EventArgs) Handles CheckMostraContattiDisabilitati.Click
        Me.Cursor = Cursors.WaitCursor
        Filtra()

        Dim impvar As Boolean
        If CheckMostraContattiDisabilitati.Checked = True Then
            impvar = True
        Else
            impvar = False
        End If
        _Agg_StatoCheckBox("CheckMostraContattiDisabilitati", Me.Name, impvar)
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        SelezionaVoce()
    End Sub
    ''' <summary>
    ''' Collects column 0 of every selected row, confirms once, asks ConsentiEliminazione about
    ''' linked documents, then deletes. The list is emptied on every path: by this method, by
    ''' ConsentiEliminazione on refusal, or in the Catch.
    ''' </summary>
    Private Sub btnElimina_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnElimina.Click

        Try
            If Me.dgElencoNominativi.RowCount = 0 Then Exit Sub

            Dim intIDAnagrafica As Integer
            For Each row As DataGridViewRow In Me.dgElencoNominativi.SelectedRows
                intIDAnagrafica = CInt(row.Cells(0).Value)
                CollectionClientiSelect.Add(intIDAnagrafica)
            Next
            If CollectionClientiSelect.Count = 0 Then
                Exit Sub
            End If


            If CollectionClientiSelect.Count = 1 Then

                If MessageBox.Show("Eliminare il record corrente?", My.Application.Info.Title, _
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    If ConsentiEliminazione() = False Then Exit Sub

                    ' intIDAnagrafica holds the single ID read in the loop above.
                    EliminaNominativo(intIDAnagrafica)

                    Filtra(
                        )
                Else
                    CollectionClientiSelect.Clear()
                    Exit Sub
                End If
            Else
                If MessageBox.Show("Procedere con l'eliminazione delle " & CollectionClientiSelect.Count & " voci selezionate?", My.Application.Info.Title, _
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    If ConsentiEliminazione() = False Then Exit Sub

                    ' Each deletion is followed by a full refilter, so N selected rows run N
                    ' deletes and N queries.
                    For Each IDCliente As Object In CollectionClientiSelect
                        EliminaNominativo(IDCliente)
                        Filtra(
                            )
                    Next
                Else
                    CollectionClientiSelect.Clear()
                    Exit Sub
                End If
            End If
            CollectionClientiSelect.Clear()

        Catch ex As Exception
            CollectionClientiSelect.Clear()
            MessageBox.Show("Errore in: Sub btnElimina_Click" & vbNewLine & ex.Message)
        End Try

    End Sub
    Private Sub btnAnteprimaStampa_Click(sender As Object, e As EventArgs) Handles btnAnteprimaStampa.Click
        ' The preview gets the AND conditions of the last Filtra, so it prints the rows currently
        ' listed.
        Dim frm As New StampaContatti
        frm.FIltraNuovoReport(_strFiltriReport)
        frm.Show()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Mirrors FormClosed: without a recorded choice intElementoSel is set to 0, then the
        ' dialog ends with Cancel.
        If VoceSelezionata = False Then 'se non ho selezionato nulla significa che è stata premuta ESC
            intElementoSel = 0
        End If
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub btnNewCliente_Click(sender As Object, e As EventArgs) Handles btnNewCliente.Click
        ' Opens the matching new-contact entry for the combo index. Carrier and Tutti only show a
        ' message and return without refiltering; any other index falls through to Filtra.
        intIDTipoContatto = Me.cmbTipoContatto.SelectedIndex
        Select Case intIDTipoContatto
            Case 1 'cliente
                Me.Cursor = Cursors.WaitCursor
                NuovoInAnagrafica(Me, 1)
                Me.Cursor = Cursors.Default
            Case 2 'fornitore
                Me.Cursor = Cursors.WaitCursor
                NuovoInAnagrafica(Me, 2)
                Me.Cursor = Cursors.Default
            Case 3 'agente
                NuovoAgenteInAnagrafica(Me)
            Case 4 'vettore
                MessageBox.Show("Funzione non ancora disponibile")
                Exit Sub
            Case 0 'tutti
                MessageBox.Show("Selezionare un tipo di contatto")
                Exit Sub
            Case Else

        End Select
        Filtra()
    End Sub
    ''' <summary>
    ''' Used when a second contact is linked to a document, so the owner must be a Form_Documenti.
    ''' Column 0 gives the ID and DescrizioneNominativo_ gives the name; both go into the owner's
    ''' text boxes and the form closes.
    ''' </summary>
    Private Sub btnAssociaNominativo_Click(sender As Object, e As EventArgs) Handles btnAssociaNominativo.Click
        If dgElencoNominativi.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            VoceSelezionata = True
        End If

        numriga = dgElencoNominativi.CurrentRow.Index
        intElementoSel = dgElencoNominativi.Item(0, numriga).Value
        Dim strNominativo As String = Me.dgElencoNominativi.Item("DescrizioneNominativo_", numriga).Value

        ' The owner's ID box text must parse as an integer or Convert.ToInt32 throws, and a
        ' contact can't be linked to itself.
        If Convert.ToInt32(CType(Me.Owner, Form_Documenti).txtIDAnagrafica.Text) = intElementoSel Then
            MessageBox.Show("Il nominativo da associare deve essere diverso da quello selezionato! ", "Operazione non consentita", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        CType(Me.Owner, Form_Documenti).txtNominativoAssociatoAlDoc.Text = strNominativo
        CType(Me.Owner, Form_Documenti).txtIDNominativoAssociatoAlDoc.Text = intElementoSel

        Me.Close()

    End Sub
End Class
