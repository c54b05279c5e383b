Partial Public Class Form_ElencoAnagrafica
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the contact IDs that ConsentiEliminazione checks for linked documents. It is emptied
    ''' when the window closes, and also when the user declines the deletion warning.
    ''' </summary>
    Public CollectionClientiSelect As New Collection
    Public CollectionClientiDaEsportare As New Collection
    ''' <summary>
    ''' Set by Visualizza to the form that opened this list.
    ''' </summary>
    Dim FormAttivo As New Form

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        '*******************************************
        '*** Selezione Fidelity Card
        '*******************************************
        gestFidelityCard = _VisStatoCheckBox("chkTesseraPunti", "")

        ' The fidelity card filter is only visible when the stored setting for chkTesseraPunti is
        ' on.
        If gestFidelityCard = True Then
            chkNominativiConTesseraPunti.Visible = True
        Else
            chkNominativiConTesseraPunti.Visible = False
        End If


    End Sub
    Public Sub EvidenziaPiVaErrate()


    End Sub
    Public Sub AggiornaInRiga()

    End Sub
    Private Sub Form_ElencoAnagrafica_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub Form_ElencoAnagrafica_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Runs on Shown, after the form and grid are created, so the stored font applies to rows
        ' the first time the list appears.
        ImpostaFontEDimensioniInDg()
    End Sub
    Public Sub ImpostaFontEDimensioniInDg()

        ' Font name and size are looked up by this form's Name, so each list window keeps its own
        ' setting. The size is converted to Single because the Font constructor needs that type.
        Me.dgElencoNominativi.RowsDefaultCellStyle.Font =
    New Font(_NomeFontInDGrid(Me.Name), Convert.ToSingle(_DimFontInDGrid(Me.Name)), FontStyle.Regular)

    End Sub

    Private Sub lnkDimCarattere_Click(sender As Object, e As EventArgs) Handles lnkDimCarattere.Click
        Dim frm As New frmCarattereInDg
        frm.Owner = Me
        frm.ShowDialog()
        ' ShowDialog blocks until the font dialog closes. The font is then applied again so the
        ' new choice shows without reopening the list.
        ImpostaFontEDimensioniInDg()
    End Sub

    Private Sub Form_ElencoAnagrafica_Load(sender As Object, e As EventArgs) Handles Me.Load
        Icon = CType(IconaProgramma(), Icon)

        Me.ActiveControl = txtCercaXRagSociale

        ' The category combo is filled from the database first. Its Text is then cleared so no
        ' category is preselected when the list opens.
        PopolaCategoriaCliente()
        Me.cmbCategCliente.Text = Nothing

        'apertura di elenco nominativi
        SetupDataGridView()
        ' The saved state of the disabled contacts checkbox is restored before the first
        ' FiltraRecord, so the first fill of the grid already honours it.
        Me.CheckMostraContattiDisabilitati.Checked = _VisStatoCheckBox("CheckMostraContattiDisabilitati", Me.Name)
        FiltraRecord()

    End Sub
    Public Sub Visualizza(ByVal frm As Form, ByVal intIDTipoDoc As Integer, ByVal int_TipoContatto As Integer)
        ' Called by the opening form before the list is shown. It stores the caller, the document
        ' type and the contact type.
        FormAttivo = CType(frm, Form)
        intIDTipoDocAttivo = intIDTipoDoc
        '*** Seleziona Tipo di contatto
        intIDTipoContatto = int_TipoContatto
        ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so no filtering
        ' happens here. The FiltraRecord in Load is what first applies this contact type.
        Me.cmbTipoContatto.SelectedIndex = intIDTipoContatto
    End Sub

    Private Sub cmbTipoContatto_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbTipoContatto.SelectionChangeCommitted

        ' SelectionChangeCommitted fires only when the user changes the selection. Picking the
        ' third entry (index 2), for example, sets the contact type to 2 and refilters.
        intIDTipoContatto = Convert.ToInt32(cmbTipoContatto.SelectedIndex)
        FiltraRecord()

    End Sub

    Public Sub PopolaCategoriaCliente()

        Dim oDSCategoriaCliente As DataSet
        oDSCategoriaCliente = SQL_DSCategoriaCliente(Nothing)

        ' The combo is bound to the TabCategoriaCliente table. It shows CategoriaCliente and gives
        ' IDcategoriaCliente as its SelectedValue.
        cmbCategCliente.DataSource = oDSCategoriaCliente.Tables("TabCategoriaCliente")
        cmbCategCliente.DisplayMember = "CategoriaCliente"
        cmbCategCliente.ValueMember = "IDcategoriaCliente"

    End Sub

    Private Sub Form_ElencoAnagrafica_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' When the user closed without picking a contact, intElementoSel goes back to 0 so the
        ' caller does not act on an earlier value.
        If VoceSelezionata = False Then intElementoSel = 0
        ' The selection is emptied on close, so a reopened list starts with no contacts marked for
        ' deletion.
        CollectionClientiSelect.Clear()

        AggiornaDimCOlonne()
    End Sub
    Public Sub SpostaUltimaRiga()

        FiltraRecord()

        Dim NumeroRighe As Integer
        ' Index of the last row. With 5 rows in the grid this gives 4.
        NumeroRighe = dgElencoNominativi.Rows.Count - 1
        dgElencoNominativi.DataSource = DSElencoAnagrafica
        If NumeroRighe < 0 Then Exit Sub
        dgElencoNominativi.Rows(NumeroRighe).Selected = True
        ' Making a cell in that row current moves the grid's focus to it and scrolls it into view,
        ' besides selecting it.
        dgElencoNominativi.CurrentCell = dgElencoNominativi.Item(1, NumeroRighe)

    End Sub

    Private Sub dgElencoNominativi_KeyDown(sender As Object, e As KeyEventArgs) Handles dgElencoNominativi.KeyDown
        ' Suppressing the key stops the grid's default Enter action, which would move the current
        ' cell down one row before the selection is read.
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True

        '*** SELEZIONA CON INVIO 1.4.30.25 ***'
        If e.KeyCode = Keys.Enter Then
            ' The RowCount check keeps CurrentRow from being Nothing when the filter matches no
            ' contacts.
            If dgElencoNominativi.RowCount <> 0 Then
                numriga = Me.dgElencoNominativi.CurrentRow.Index
                ' The Enter path writes intIDAnagrafica and closes with DialogResult OK. It does
                ' not go through SelezionaVoce, so the disabled contact check is not run here.
                intIDAnagrafica = CInt(dgElencoNominativi.Item("IDAnagrafica_", numriga).Value)
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If

    End Sub

    Private Sub dgElencoNominativi_DoubleClick(sender As Object, e As EventArgs) Handles dgElencoNominativi.DoubleClick
        SelezionaVoce()
    End Sub
    Private Sub dgElencoClienti_DoubleClick(sender As Object, e As EventArgs)
        SelezionaVoce()
    End Sub
    Public Sub SelezionaVoce()

        ' With an empty grid nothing can be chosen, and the window stays open.
        If dgElencoNominativi.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            VoceSelezionata = True
        End If

        ' The row index is kept in numriga because the Apri functions further down receive it
        ' along with the contact ID.
        numriga = dgElencoNominativi.CurrentRow.Index

        ' The ID and the type are read by column name, so the columns IDAnagrafica_ and
        ' col_TipoContatto must keep these names.
        intElementoSel = CInt(dgElencoNominativi.Item("IDAnagrafica_", numriga).Value)

        Dim intTipoContatto As Integer
        intTipoContatto = CInt(dgElencoNominativi.Item("col_TipoContatto", numriga).Value)

        Dim ridstd As Boolean

        ' The branches that only call Close leave intElementoSel and VoceSelezionata set, so the
        ' calling form reads the choice after the window closes.
        Select Case intIDTipoDocAttivo

            Case 1, 2, 5, 6, 12                   ' 1:Fatture Cliente, 2: Fatture Fornitore, 5:Ctr.fornitore, 6:Ddt fornitore,  12: OF

                Close()

                Exit Sub

            Case 8  'Impegnato da 'FrmMovMagazzinoVersoDiParti' (No Forese)

                Close()

                Exit Sub


            ' Recupera_BitDisabilitaInAnagrafica returning True is treated as a disabled contact,
            ' as the prompt says. Answering No keeps the window open with no selection. Answering
            ' Yes re-enables the contact through Aggiorna_BitDisabilitaInAnagrafica before
            ' closing.
            Case 10
                ridstd = Recupera_BitDisabilitaInAnagrafica(intElementoSel)

                If ridstd = True Then

                    If MessageBox.Show("Il contatto selezionato non è abilitato. Vuoi selezionarlo e riabilitarlo?", "Attenzione!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.No Then

                        VoceSelezionata = False

                        Exit Sub

                    Else

                        Aggiorna_BitDisabilitaInAnagrafica(intElementoSel)

                    End If

                End If

                Close()

                Exit Sub

            Case 11
                ' 11 Ddt clienti (Per ddt riportato)

                ridstd = Recupera_BitDisabilitaInAnagrafica(intElementoSel)

                If ridstd = True Then

                    If MessageBox.Show("Il contatto selezionato non è abilitato. Vuoi selezionarlo e riabilitarlo?", "Attenzione!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.No Then

                        VoceSelezionata = False

                        Exit Sub

                    Else

                        Aggiorna_BitDisabilitaInAnagrafica(intElementoSel)

                    End If

                End If

                Close()

                Exit Sub


            ' Same disabled contact check and re-enable prompt as document type 10.
            Case 3
                ridstd = Recupera_BitDisabilitaInAnagrafica(intElementoSel)

                If ridstd = True Then

                    If MessageBox.Show("Il contatto selezionato non è abilitato. Vuoi selezionarlo e riabilitarlo?", "Attenzione!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.No Then

                        VoceSelezionata = False

                        Exit Sub

                    Else

                        Aggiorna_BitDisabilitaInAnagrafica(intElementoSel)

                    End If

                End If

                Close()

                Exit Sub
            ' Same disabled contact check and re-enable prompt as document type 10.
            Case 13
                ridstd = Recupera_BitDisabilitaInAnagrafica(intElementoSel)

                If ridstd = True Then

                    If MessageBox.Show("Il contatto selezionato non è abilitato. Vuoi selezionarlo e riabilitarlo?", "Attenzione!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.No Then

                        VoceSelezionata = False

                        Exit Sub

                    Else

                        Aggiorna_BitDisabilitaInAnagrafica(intElementoSel)

                    End If

                End If

                Close()

                Exit Sub
            ' Any other document type. If one of the listed forms is open, the list only closes
            ' and that form takes the selected contact. Otherwise the list acts as a browser and
            ' opens the contact's card itself.
            Case Else


                If VerificaFormAperto("FrmAnagrafiche") = True Then
                    Close()

                    Exit Sub

                End If

                If VerificaFormAperto("Form_Fornitori") = True Then
                    Close()

                    Exit Sub

                End If

                If VerificaFormAperto("Form_Agenti") = True Then
                    Close()

                    Exit Sub

                End If

                If VerificaFormAperto("ArchivioDocumenti") = True Then
                    Close()

                    Exit Sub

                End If

                '*** 05/07/12 ESEGUE MAIL A SINGOLO CLIENTE
                If VerificaFormAperto("DlgInviaEmail") = True Then
                    Close()

                    Exit Sub

                End If

                '*** 26/03/15 SITUAZIONE DEL CLIENTE
                If VerificaFormAperto("PagamentiCliente") = True Then
                    Close()

                    Exit Sub

                End If
                '*** 20/07/15 SITUAZIONE DEL CLIENTE
                If VerificaFormAperto("PromemoriaConti") = True Then
                    Close()

                    Exit Sub

                End If
                '*** 12/10/15 SIRIEPILOGO SALDO PER ARTICOLO
                If VerificaFormAperto("Form_RiepilogoSaldo") = True Then
                    Close()

                    Exit Sub

                End If

                '*** 25/09/2015 SIRIEPILOGO SALDO PER ARTICOLO
                If VerificaFormAperto(My.Forms.FrmStatisticheArticoli.Name) = True Then
                    Close()

                    Exit Sub

                End If

                '*** 31/01/2022 - Verifica se FrmElencoInPlan è aperto
                '*** la chiusura è forzata perchè empre dal FrmGestVendite
                '*** che verifica che se è selezionato il flab DaPianoLavori
                If VerificaFormAperto("FrmElencoInPlan") = True Then
                    Close()

                    Exit Sub

                End If

                '*** CLIENTI --- FORNITORI --- CLIENTI ***
                Dim intUltimaRiga As Integer
                ' The current row index is saved before FiltraRecord rebuilds the grid, so the
                ' same position can be selected again afterwards.
                intUltimaRiga = Me.dgElencoNominativi.CurrentRow.Index

                ' An ID of 0 opens no card.
                If intElementoSel <> 0 Then

                    ' The card opened depends on the row's own contact type: 1 customer, 2
                    ' supplier, 3 agent, 4 carrier. For a carrier the ID is passed as a string.
                    Select Case intTipoContatto
                        Case 1
                            'RIGA NORMALE
                            ApriClienteInAnagarafica(Me, intElementoSel, numriga)
                        Case 2
                            'RIGA NORMALE
                            ApriFornitoreInAnagarafica(Me, intElementoSel, numriga)
                        Case 3
                            'RIGA NORMALE
                            ApriAgenteInAnagarafica(Me, intElementoSel, numriga)
                        Case 4
                            'RIGA NORMALE
                            ApriVettore(Me, CStr(intElementoSel))

                    End Select


                    'SELEZIONA LA PRIMA RIGA CHE VA IN TESTA
                    FiltraRecord()
                    ' After refiltering, the first row is selected by default. It is deselected
                    ' and the saved index is selected instead. If the refreshed grid is
                    ' shorter, its last row is selected.
                    If dgElencoNominativi.RowCount > 0 Then
                        intUltimaRiga = Math.Min(intUltimaRiga, dgElencoNominativi.RowCount - 1)
                        dgElencoNominativi.Rows(0).Selected = False
                        dgElencoNominativi.Rows(intUltimaRiga).Selected = True
                    End If

                End If

        End Select

    End Sub

    '***fUNZIONE CHE VERIFICA SE L'ANAGRAFICA DA ELIMINARE HA DOCUMENTI DI RIFERIMENTO ***
    Function ConsentiEliminazione() As Boolean

        Dim risp As Boolean
        Dim risp1 As Boolean
        Dim risp2 As Boolean

        ' Each marked contact is checked in turn. The loop stops at the first one that has
        ' documents or stock movements, leaving risp False.
        For Each elemento As Object In CollectionClientiSelect

            ' Elements of the Collection are stored as Object, so each one is converted to an
            ' Integer ID.
            Dim intIDAnagrafica As Integer = Convert.ToInt32(elemento)

            ' For an Integer, Nothing compares as 0. An ID of 0 is therefore counted as having no
            ' linked documents.
            If intIDAnagrafica <> Nothing Then

                risp1 = SQL_verEsistenzaDocPerNominativo(intIDAnagrafica)

                risp2 = verEsistenzaMovimentiPerNominativo(intIDAnagrafica)

                ' Either a linked document or a linked movement is enough to trigger the warning.
                If risp1 = True Or risp2 = True Then
                    risp = False
                    Exit For
                Else
                    risp = True
                End If

            Else
                risp = True
            End If

        Next

        ' The user may still go ahead. Answering No empties CollectionClientiSelect, so a later
        ' deletion pass over that collection finds nothing to remove.
        If risp = False Then
            Dim mess As Integer
            mess = MessageBox.Show("Esistono dei Documenti associati!" & vbCrLf & "Vuoi proseguire comunque? ", "Attenzione: ", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            ' The Integer holds the DialogResult value, and DialogResult.Yes and vbYes are both 6,
            ' so the comparison matches a Yes answer.
            If mess = vbYes Then
                Return True
            Else
                Me.CollectionClientiSelect.Clear()
                Return False
            End If
        Else
            Return True
        End If

    End Function
    Public Sub EliminaNominativo(ByVal intIDAnagrafica As Integer)
        ' Deletes through SQL_ProcEliminazioneNominativo and refilters so the removed contact
        ' disappears from the grid. It makes no linked document check itself; that check is done
        ' separately by ConsentiEliminazione.
        SQL_ProcEliminazioneNominativo(intIDAnagrafica)

        FiltraRecord()

    End Sub
#Region "TextBox: BackColor and Filter at TextChanged"

    Private Sub txtCercaXRagSociale_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXRagSociale.GotFocus
        ' Each search box turns yellow while it has focus and white again when it loses focus.
        YellowColor(txtCercaXRagSociale)
    End Sub

    Private Sub txtCercaXRagSociale_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXRagSociale.LostFocus
        WhiteColor(txtCercaXRagSociale)
    End Sub

    Private Sub txtCercaXRagSociale_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCercaXRagSociale.KeyUp
        ' The Down arrow moves focus from the search box into the results grid, so the user can go
        ' on to pick a row with Enter.
        If e.KeyCode = Keys.Down Then dgElencoNominativi.Focus()
    End Sub
    Private Sub txtCercaXCodCliente_GotFocus(sender As Object, e As EventArgs) Handles txtCercaCodCliente.GotFocus
        YellowColor(txtCercaCodCliente)
    End Sub

    Private Sub txtCercaXCodCliente_LostFocus(sender As Object, e As EventArgs) Handles txtCercaCodCliente.LostFocus
        WhiteColor(txtCercaCodCliente)
    End Sub

    Private Sub txtCercaXCodCliente_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCercaCodCliente.KeyUp
        If e.KeyCode = Keys.Down Then dgElencoNominativi.Focus()
    End Sub
    Private Sub txtCercaXPIva_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCercaXPIva.KeyUp
        If e.KeyCode = Keys.Down Then dgElencoNominativi.Focus()
    End Sub

    Private Sub txtCercaXPIva_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXPIva.GotFocus
        YellowColor(txtCercaXPIva)
    End Sub

    Private Sub txtCercaXPIva_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXPIva.LostFocus
        WhiteColor(txtCercaXPIva)
    End Sub
    Private Sub txtCercaPerComune_GotFocus(sender As Object, e As EventArgs) Handles txtCercaPerComune.GotFocus
        YellowColor(txtCercaPerComune)
    End Sub

    Private Sub txtCercaPerComune_LostFocus(sender As Object, e As EventArgs) Handles txtCercaPerComune.LostFocus
        WhiteColor(txtCercaPerComune)
    End Sub

    Private Sub txtCercaXRagSociale_TextChanged(sender As Object, e As EventArgs) Handles txtCercaXRagSociale.TextChanged
        ' Every text change in any search box calls FiltraRecord, so the grid is refiltered on
        ' each keystroke with all the search boxes applied together.
        FiltraRecord()
    End Sub
    Private Sub txtCercaXCodCliente_TextChanged(sender As Object, e As EventArgs) Handles txtCercaCodCliente.TextChanged
        FiltraRecord()
    End Sub
    Private Sub txtCercaXPIva_TextChanged(sender As Object, e As EventArgs) Handles txtCercaXPIva.TextChanged
        FiltraRecord()
    End Sub
    Private Sub txtCercaPerComune_TextChanged(sender As Object, e As EventArgs) Handles txtCercaPerComune.TextChanged
        FiltraRecord()
    End Sub
    Private Sub txtCercaXProvincia_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXProvincia.GotFocus
        YellowColor(txtCercaXProvincia)
    End Sub

    Private Sub txtCercaXProvincia_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXProvincia.LostFocus
        WhiteColor(txtCercaXProvincia)
    End Sub
    Private Sub txtCercaXProvincia_TextChanged(sender As Object, e As EventArgs) Handles txtCercaXProvincia.TextChanged
        FiltraRecord()
    End Sub
    ''' <summary>
    ''' The address search box refilters on every change, like the other search boxes.
    ''' </summary>
    Private Sub txtCErcaPerINdirizzo_TextChanged(sender As Object, e As EventArgs) Handles txtCErcaPerINdirizzo.TextChanged
        FiltraRecord()

    End Sub
#End Region

End Class
