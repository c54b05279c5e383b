Imports System.Data.SqlClient
Imports ClosedXML.Excel
Imports System.Drawing.Imaging
''' <summary>
''' Lets the user record where one article, intIDart, sits in each warehouse: a location from that
''' warehouse's list and an optional shelf position, and maintain both lists in place. Choosing a
''' warehouse in cmbMagazzino reloads the location grid, the position grid and the article's current
''' placement there. Clicking a "Seleziona" cell stores IDs and descriptions in the underscore
''' fields, and PosizioneSelezionata copies them into the hidden ID boxes and the summary text that
''' Salva reads. Saving inserts or updates the one TabUbicazioneArticolo row for article and
''' warehouse. Grid edits are committed on CellEndEdit against the value saved on CellEnter, and
''' several actions refresh the Owner, which must be a Form_Articoli or the casts throw.
''' </summary>
Public Class DlgUbicazione
    ''' <summary>
    ''' Read by every placement query and by the save; Load already queries with it, so the caller
    ''' must set it before showing the form.
    ''' </summary>
    Public intIDart As Integer
    Private intIDMagazzino As Integer
    ''' <summary>
    ''' Set only by PosizioneSelezionata; if it is still False when the form closes, the shared
    ''' intElementoSel is cleared.
    ''' </summary>
    Private VoceSelezionata As Boolean
    Private CampiOK As Boolean
    Private numRiga As Integer

    ''' <summary>
    ''' Pending selection shared by the grid clicks, FiltraUbicazione and the save; _Posizione
    ''' carries a " -&gt; " prefix when not empty, so _Ubicazione &amp; _Posizione joins e.g. "A1"
    ''' and " -&gt; P2" into "A1 -&gt; P2".
    ''' </summary>
    Private _IDUbicazione As String
    Private _IDPosizione As String
    Private _Ubicazione As String
    Private _Posizione As String
    Private _UbicazioneEPosizioneInMag As String

    Private Sub DlgUbicazione_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The summary of all warehouses is loaded first because it does not depend on the combo.
        Me.Icon = IconaProgramma()
        Filtra_RiepilogoUbicazione()

        ' Copies the pending IDs into the hidden boxes that btnConferma_Click checks; they stay
        ' empty unless something filled the fields before Load, such as the combo selection event
        ' raised when PopolaCmbMagazzino binds its DataSource.
        txtIDPosizione.Text = _IDPosizione
        txtIDUbicazione.Text = _IDUbicazione
    End Sub

    ' Rilegge i dati delle ubicazioni della tab CatMerc a seconda del magazzino scelto
    Public Sub FiltraUbicazione(intIDArt As Integer, intIDMag As Integer)
        ' Cleared first so that a warehouse with no placement for the article leaves the boxes
        ' empty and Salva refuses to save until a location is picked.
        txtIDUbicazioneArt.Text = Nothing
        txtIDUbicazione.Text = Nothing
        txtIDPosizione.Text = Nothing
        _IDUbicazione = Nothing
        _IDPosizione = Nothing
        Dim sqlubic As String
        ' INNER JOIN to TabUbicazioneVoci drops placements whose location record is gone; the LEFT
        ' JOIN keeps placements without a position, with DescrizionePosizione null.
        sqlubic = "SELECT  TabUbicazioneArticolo.ID, TabUbicazioneArticolo.IDMagazzino, TabUbicazioneArticolo.IDArticolo, TabUbicazioneArticolo.IDUbicazione, TabUbicazioneArticolo.IDPosizione,TabUbicazioneVoci.Descrizione, TabPosizioneArticolo.DescrizionePosizione FROM  TabUbicazioneArticolo INNER JOIN TabUbicazioneVoci ON TabUbicazioneArticolo.IDUbicazione = TabUbicazioneVoci.IDUbicazione LEFT OUTER JOIN TabPosizioneArticolo ON TabUbicazioneArticolo.IDPosizione = TabPosizioneArticolo.IDPosizione WHERE (TabUbicazioneArticolo.IDArticolo = '" & intIDArt & "') AND (TabUbicazioneArticolo.IDMagazzino = '" & intIDMag & "') "
        Dim DS_ubic As New DataSet
        Dim Ubicaz As String
        Dim Posiz As String
        DS_ubic = cl._DataSet(sqlubic, "TabUbicazioneArticolo")
        Dim ricevi_ID As String
        Dim ricevi_Posizione As String
        ' Each row overwrites the boxes and fields, so if several rows match, the last one wins;
        ' with no rows nothing here runs.
        For i = 0 To DS_ubic.Tables(0).Rows.Count - 1
            txtIDUbicazioneArt.Text = DS_ubic.Tables(0).Rows(i)("ID")
            ricevi_ID = DS_ubic.Tables(0).Rows(i)("Descrizione").ToString
            ' A row without a location ID gives an empty position text and stores 0 in the string
            ' field, which becomes "0".
            If DS_ubic.Tables(0).Rows(i)("IDUbicazione") Is DBNull.Value OrElse Len2(DS_ubic.Tables(0).Rows(i)("IDUbicazione")) = 0 Then
                ricevi_Posizione = ""
                txtIDUbicazione.Text = Nothing
                _IDUbicazione = 0
            Else
                ricevi_Posizione = DS_ubic.Tables(0).Rows(i)("DescrizionePosizione").ToString
                txtIDUbicazione.Text = DS_ubic.Tables(0).Rows(i)("IDUbicazione")
                _IDUbicazione = DS_ubic.Tables(0).Rows(i)("IDUbicazione")
            End If

            ' A missing position ID leaves the hidden box empty but the field becomes "0", and
            ' that value is what a later save passes as position.
            If DS_ubic.Tables(0).Rows(i)("IDPosizione") Is DBNull.Value OrElse Len2(DS_ubic.Tables(0).Rows(i)("IDPosizione")) = 0 Then
                txtIDPosizione.Text = Nothing
                _IDPosizione = 0
            Else
                txtIDPosizione.Text = DS_ubic.Tables(0).Rows(i)("IDPosizione")
                _IDPosizione = DS_ubic.Tables(0).Rows(i)("IDPosizione")
            End If
        Next
        ' Arrow only when a position exists: location "A1" and position "P2" give "A1 -> P2"; with
        ' no position the text is just "A1".
        If Len2(ricevi_Posizione) > 0 Then ricevi_Posizione = " -> " & ricevi_Posizione
        ' Kept untrimmed, so _Posizione stays " -> P2" and a later PosizioneSelezionata shows
        ' "A1 -> P2", the same as the text set below.
        _Posizione = ricevi_Posizione
        _Ubicazione = Trim(ricevi_ID)
        txtUbicazionePosizioneScelta.Text = ricevi_ID & ricevi_Posizione
    End Sub

    ' Popola combo magazzino
    Public Sub PopolaCmbMagazzino()
        Dim DSmagazzino As DataSet
        DSmagazzino = SQL_DSTabMagazzini(Nothing)
        ' Binding the DataSource raises SelectedIndexChanged, which reloads both grids and the
        ' placement for the newly selected warehouse.
        cmbMagazzino.DataSource = (DSmagazzino.Tables("TabMagazzini"))
        cmbMagazzino.DisplayMember = "Magazzino"
        cmbMagazzino.ValueMember = "IDMagazzino"
    End Sub

    ' Al variare dell'indice della combo Magazzino
    Private Sub cmbMagazzino_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbMagazzino.SelectedIndexChanged
        Dim intIDMag As Integer
        ' Order matters: the two lists are reloaded before FiltraUbicazione clears and refills the
        ' hidden IDs; if the new warehouse has no placement, the ID fields and txtIDUbicazione are
        ' left empty, so Salva is blocked until a location is chosen.
        intIDMag = Convert.ToInt32(cmbMagazzino.SelectedValue)
        Filtra_Ubicazione(intIDMag)
        Filtra_Posizione(intIDMag)
        FiltraUbicazione(intIDart, intIDMag)
    End Sub

    Private Sub DlgUbicazione_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Clears the shared selection value when the dialog closes without a location having been
        ' chosen.
        If VoceSelezionata = False Then intElementoSel = Nothing

    End Sub

    Public Sub Filtra_Ubicazione(strIDMag As String)
        ' Without this the grid would add a column for every table field; with it only the
        ' designer columns show, bound by DataPropertyName.
        dg_Ubicazione.AutoGenerateColumns = False
        dg_Ubicazione.DataSource = SQL_DSTabUbicazioneVoci(strIDMag)
        ' DataMember picks the table by name inside the returned DataSet; the string parameter
        ' receives the integer warehouse ID through implicit conversion.
        dg_Ubicazione.DataMember = "TabUbicazioneVoci"
    End Sub

    Public Sub Filtra_Posizione(strIDMag As String)
        dgPosizione.AutoGenerateColumns = False
        dgPosizione.DataSource = SQL_DSTabPosizioneArticolo(strIDMag)
        dgPosizione.DataMember = "TabPosizioneArticolo"
    End Sub

    'strIDMagazzino, ID,IDArticolo,IDUbicazione, IDPosizione, Descrizione,Posizione,Magazzino
    Public Sub Filtra_RiepilogoUbicazione()
        Dim sqlubic As String
        ' Covers every warehouse for the article; INNER JOINs to TabUbicazioneVoci and
        ' TabMagazzini hide placements whose location or warehouse record is missing, while the
        ' position stays optional.
        sqlubic = "SELECT TabUbicazioneArticolo.IDMagazzino, TabUbicazioneArticolo.ID, TabUbicazioneArticolo.IDArticolo, TabUbicazioneArticolo.IDUbicazione, TabUbicazioneArticolo.IDPosizione, TabUbicazioneVoci.Descrizione, TabPosizioneArticolo.DescrizionePosizione, TabMagazzini.Magazzino FROM TabUbicazioneArticolo INNER JOIN TabUbicazioneVoci ON TabUbicazioneArticolo.IDUbicazione = TabUbicazioneVoci.IDUbicazione INNER JOIN TabMagazzini ON TabUbicazioneArticolo.IDMagazzino = TabMagazzini.IDMagazzino LEFT OUTER JOIN TabPosizioneArticolo ON TabUbicazioneArticolo.IDPosizione = TabPosizioneArticolo.IDPosizione WHERE  (TabUbicazioneArticolo.IDArticolo = '" & intIDart & "')"
        Dim DS_riepilogoubic As New DataSet
        DS_riepilogoubic = cl._DataSet(sqlubic, "TabUbicazioneArticolo")
        dgRiepilogoPosizioni.AutoGenerateColumns = False    ' IMPORTANTE: per il riempimento del datagridview
        dgRiepilogoPosizioni.DataSource = DS_riepilogoubic
        dgRiepilogoPosizioni.DataMember = "TabUbicazioneArticolo"
    End Sub

    ' Inserimento Nuova Voce ubicazione
    Public Sub InserisciNuovaUbicazione()
        Dim intRigaCor As Integer
        Dim intRiga As Integer
        ' CurrentRow is Nothing on an empty grid, so the index is read only when rows exist.
        If dg_Ubicazione.RowCount = 0 Then
        Else
            intRigaCor = dg_Ubicazione.CurrentRow.Index
        End If
        ' Must run before the text box is cleared, since Inserisci reads the description from it.
        Inserisci()
        txtDescrizioneUbic.Clear()
        txtDescrizioneUbic.Focus()
        ' Leaves the current cell on the last row's description column, as Inserisci already did.
        SpostaUltimoRecord()
        Nuovo()
    End Sub

    Public Sub Inserisci()
        Dim strTitolo As String
        Dim intIDMag As Integer
        ' Trimmed so surrounding spaces are not stored; the caller has already rejected an empty
        ' box.
        strTitolo = Trim(txtDescrizioneUbic.Text)
        intIDMag = Convert.ToInt32(cmbMagazzino.SelectedValue)
        ' The new location belongs to the warehouse selected in the combo; the grid and the
        ' summary are then reloaded so the row appears.
        ModSQL_TabUbicazioneArticolo.SQL_InsertInTabUbicazioneVoci(strTitolo, intIDMag)
        Filtra_Ubicazione(intIDMag)
        Filtra_RiepilogoUbicazione()

        Dim r2 As Integer
        r2 = dg_Ubicazione.Rows.Count - 1
        ' Column 2 is Descrizione_ub, the first visible column; the two ID columns before it are
        ' hidden, and a hidden cell cannot become the current cell.
        dg_Ubicazione.CurrentCell = dg_Ubicazione.Item(2, r2)
    End Sub

    Public Sub SpostaUltimoRecord()
        Dim appo As Integer
        appo = dg_Ubicazione.RowCount - 1
        dg_Ubicazione.CurrentCell = dg_Ubicazione.Item(2, appo)
    End Sub

    Public Sub Nuovo()
        PulisciCampi()
        ' Clears both input boxes and puts focus back on the location box for the next entry.
        txtPosizione.Text = Nothing
        txtDescrizioneUbic.Text = Nothing
        txtDescrizioneUbic.Focus()
    End Sub

    Private Sub PulisciCampi()
        txtDescrizioneUbic.Text = Nothing
        txtPosizione.Text = Nothing
    End Sub

    Private Sub txtDescrizioneUbic_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizioneUbic.GotFocus
        YellowColor(txtDescrizioneUbic)
    End Sub
    Private Sub txtDescrizioneUbic_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizioneUbic.LostFocus
        WhiteColor(txtDescrizioneUbic)
    End Sub

    ' Inserimento Nuova Voce ubicazione
    Private Sub btnAggiungiUbicazione_Click(sender As Object, e As EventArgs) Handles btnAggiungiUbicazione.Click
        ' Rejects an empty description before anything reaches the database.
        If Len2(txtDescrizioneUbic.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizioneUbic.Focus()
            Exit Sub
        End If
        InserisciNuovaUbicazione()
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        ' Closing runs DlgUbicazione_FormClosing, which clears intElementoSel if no location was
        ' chosen.
        Me.Close()
    End Sub

    Private Sub btnEscludiUbicazione_Click(sender As Object, e As EventArgs) Handles btnEscludiUbicazione.Click
        ' Keeps the chosen location and drops the position; Nothing concatenates as empty, so the
        ' summary shows only the location and a save passes Nothing as position ID.
        _Posizione = Nothing
        _IDPosizione = Nothing
        PosizioneSelezionata()
    End Sub

    Public Sub PosizioneSelezionata()
        ' With no locations listed nothing can be chosen, so the selection flag stays False and
        ' the hidden boxes are left as they are.
        If dg_Ubicazione.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            VoceSelezionata = True

            ' Joins the fields set by the grid clicks or by FiltraUbicazione; the position text
            ' already holds its arrow prefix.
            _UbicazioneEPosizioneInMag = _Ubicazione & _Posizione

            txtUbicazionePosizioneScelta.Text = _UbicazioneEPosizioneInMag
            txtIDPosizione.Text = _IDPosizione
            ' txtIDUbicazione is the box Salva checks, so a location must have gone through here
            ' or FiltraUbicazione before saving.
            txtIDUbicazione.Text = _IDUbicazione
        End If
    End Sub

    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        ' A position alone is not enough; the location ID is required.
        If Len2(txtIDUbicazione.Text) = 0 Then
            MessageBox.Show("Selezionare prima l'ubicazione prima di salvare", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Aggiorno i riferimenti dell'articolo senza chiudere la form (ModSQL_ArticoloJoinCatMerc)
        Dim intIDMag As Integer
        intIDMag = Convert.ToInt32(cmbMagazzino.SelectedValue)
        ' se il primo record è già presente, si effettua l'aggiornamento, altrimenti si esegue l'inserimento dei dati
        ' direttamente nel magazzino
        ' =================  inserimento o modifica ubicazione in magazzino ===========================
        Dim noRecord As Integer
        ' One placement row per article and warehouse: with none an insert runs, otherwise that
        ' row is updated; e.g. the first save of article 5 in warehouse 2 inserts, later saves
        ' update.
        noRecord = cl._sqlScalar_int("SELECT COUNT(*) FROM TabUbicazioneArticolo WHERE IDArticolo = '" & intIDart & "' AND IDMagazzino = '" & intIDMag & "'", Nothing)
        If noRecord = 0 Then
            ' Passes the pending string fields, so the position may be Nothing after Escludi or
            ' "0" when read back without one.
            ModSQL_TabUbicazioneArticolo.SQL_InsertInTabUbicazioneArticolo(intIDMag, intIDart, _IDUbicazione, _IDPosizione)
            Dim maxid As Integer
            maxid = cl._sqlScalar_int("SELECT MAX(ID) AS UltimoID FROM TabUbicazioneArticolo WHERE IDMagazzino ='" & intIDMag & "' AND IDArticolo ='" & intIDart & "'", Nothing)
        Else
            ModSQL_TabUbicazioneArticolo.SQL_UpdateInTabUbicazioneArticolo(intIDMag, intIDart, _IDUbicazione, _IDPosizione)
        End If
        'Filtro le ubicazioni con l'articolo inserito (vedo se c'è già e nell'affermativo vedo anche quale id compare)
        Dim intIDMagazzino As Integer
        ' Refreshes the article form behind the dialog; the casts throw if the Owner is not a
        ' Form_Articoli.
        intIDMagazzino = CType(Me.Owner, Form_Articoli).cmbMagazzino.SelectedValue
        CType(Me.Owner, Form_Articoli).FiltraUbicazione(intIDart)
        ' With a single warehouse the dialog stays open without a message and the summary is
        ' reloaded.
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabMagazzini", Nothing) > 1 Then
            If MessageBox.Show("Posizione in magazzino aggiornata" & Chr(13) & Chr(10) & "Chiudere o Continuare ed inserire in un altro magazzino?" & Chr(13) & Chr(10) & "Scegliere : " & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "SI : Chiudi" & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "NO : Continua" & Chr(13) & Chr(10) & Chr(13) & Chr(10), "Scegli", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                ' Choosing No reloads the summary so the saved row shows before another warehouse
                ' is picked.
                Me.Close()
            Else : Filtra_RiepilogoUbicazione()
            End If
        Else
            Filtra_RiepilogoUbicazione()
        End If

    End Sub

    Private Sub txtPosizione_GotFocus(sender As Object, e As EventArgs) Handles txtPosizione.GotFocus
        YellowColor(txtPosizione)
    End Sub

    Private Sub txtPosizione_LostFocus(sender As Object, e As EventArgs) Handles txtPosizione.LostFocus
        WhiteColor(txtPosizione)
    End Sub

    Private Sub btnAggiungiPosizione_Click(sender As Object, e As EventArgs) Handles btnAggiungiPosizione.Click
        ' Rejects an empty position before anything reaches the database.
        If Len2(txtPosizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Posizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtPosizione.Focus()
            Exit Sub
        End If

        Dim intRigaPos As Integer
        Dim intRiga As Integer

        If dgPosizione.RowCount = 0 Then
        Else
            intRigaPos = dgPosizione.CurrentRow.Index
        End If
        Dim strPosizione As String
        strPosizione = Trim(txtPosizione.Text)
        Dim intIDMag As Integer
        intIDMag = Convert.ToInt32(cmbMagazzino.SelectedValue)
        ' The position list belongs to the selected warehouse, so the grid is reloaded for it
        ' before moving to the new last row.
        ModSQL_TabUbicazioneArticolo.SQL_InsertInTabPosizioneArticolo(strPosizione, intIDMag)
        Filtra_Posizione(intIDMag)
        Filtra_RiepilogoUbicazione()
        Dim r2 As Integer
        r2 = dgPosizione.Rows.Count - 1
        ' Column 2 is col_DescrizionePosizione, the first visible column after the two hidden IDs.
        dgPosizione.CurrentCell = dgPosizione.Item(2, r2)
        txtPosizione.Clear()
        txtPosizione.Focus()

        Dim appo As Integer
        appo = dgPosizione.RowCount - 1
        dgPosizione.CurrentCell = dgPosizione.Item(2, appo)
        ' Also moves the location grid's current cell to its last row.
        SpostaUltimoRecord()

    End Sub

    Public Sub AggiungiPosizione()
        Dim rigadgPos As Integer
        Dim valoreCella As String
        ' CurrentRow is Nothing on an empty grid, so nothing is read then.
        If dgPosizione.RowCount = 0 Then
        Else
            rigadgPos = dgPosizione.CurrentRow.Index
            'Raccolta Variabili
            _Posizione = dgPosizione.Item("col_DescrizionePosizione", rigadgPos).Value
            _IDPosizione = dgPosizione.Item("IDPosizione_pos", rigadgPos).Value
            ' Adds the arrow only to a non-empty description so the summary reads "A1 -> P2" and
            ' not "A1 -> ".
            If Len2(_Posizione) <> 0 Then _Posizione = " -> " & _Posizione
            'Visualizzo il testo aggiornato nell'etichetta in alto
            PosizioneSelezionata()
        End If
    End Sub

    Public Sub AggiungiUbicazione()
        Dim rigadgUbic As Integer
        Dim valoreCella As String
        If dg_Ubicazione.RowCount = 0 Then
        Else
            rigadgUbic = dg_Ubicazione.CurrentRow.Index
            'Raccolta Variabili
            _IDUbicazione = dg_Ubicazione.Item("IDUbicazione_ub", rigadgUbic).Value
            ' The previous position is kept, so choosing position "P2" and then location "A1"
            ' shows "A1 -> P2".
            _Ubicazione = dg_Ubicazione.Item("Descrizione_ub", rigadgUbic).Value
            'Visualizzo il testo aggiornato nell'etichetta in alto
            PosizioneSelezionata()
        End If
    End Sub

    Private Sub dg_Ubicazione_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dg_Ubicazione.CellClick
        ' Guard needed because CurrentRow is Nothing on an empty grid.
        If dg_Ubicazione.Rows.Count = 0 Then Exit Sub
        Dim rigadg As Integer
        Dim colonnadg As Integer

        ' Uses the current cell, which the click has already moved, instead of the event
        ' arguments.
        rigadg = dg_Ubicazione.CurrentRow.Index
        colonnadg = dg_Ubicazione.CurrentCell.ColumnIndex

        ' Column name lookup keeps the test valid if columns are reordered.
        If dg_Ubicazione.Rows(rigadg).Cells("col_AddUbicazione").ColumnIndex = colonnadg Then
            AggiungiUbicazione()
        End If

        If dg_Ubicazione.Rows(rigadg).Cells("col_DelUbicazione").ColumnIndex = colonnadg Then
            EliminaVoceUbicazione()
            Dim intIDmag As Integer
            intIDmag = cmbMagazzino.SelectedValue
            ' After a deletion the placement and the owner are reloaded, since the deleted
            ' location may have been the article's current one.
            FiltraUbicazione(intIDart, intIDmag)
            CType(Me.Owner, Form_Articoli).FiltraUbicazione(intIDart)
        End If
    End Sub

    Private Sub dgPosizione_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgPosizione.CellClick
        If dgPosizione.Rows.Count = 0 Then Exit Sub
        Dim rigadg As Integer
        Dim colonnadg As Integer

        rigadg = dgPosizione.CurrentRow.Index
        colonnadg = dgPosizione.CurrentCell.ColumnIndex

        If dgPosizione.Rows(rigadg).Cells("col_AddPosizione").ColumnIndex = colonnadg Then
            AggiungiPosizione()
        End If

        If dgPosizione.Rows(rigadg).Cells("col_DelPosizione").ColumnIndex = colonnadg Then
            ' Only the position record is deleted; placements that used it stay and, through the
            ' LEFT JOIN, show no position.
            EliminaVocePosizione()
            Dim intIDmag As Integer
            intIDmag = cmbMagazzino.SelectedValue
            FiltraUbicazione(intIDart, intIDmag)
            CType(Me.Owner, Form_Articoli).FiltraUbicazione(intIDart)
        End If

    End Sub

    Private Sub dgRiepilogoPosizioni_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgRiepilogoPosizioni.CellClick
        If dgRiepilogoPosizioni.Rows.Count = 0 Then Exit Sub
        Dim colonnadg As Integer
        Dim rigadgPos As Integer
        Dim resultMsg As String
        Dim IDposizioneInMag As Integer
        colonnadg = dgRiepilogoPosizioni.CurrentCell.ColumnIndex
        rigadgPos = dgRiepilogoPosizioni.CurrentRow.Index
        ' ID is the hidden key column of the placement row, read before the column test so the
        ' delete knows its target.
        IDposizioneInMag = dgRiepilogoPosizioni.Item("ID", rigadgPos).Value
        If dgRiepilogoPosizioni.Rows(rigadgPos).Cells("col_DelPosizioneInMag").ColumnIndex = colonnadg Then
            resultMsg = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione voce", MessageBoxButtons.YesNo)
            Select Case resultMsg
                Case DialogResult.Yes
                    ' Removes just this placement, for whichever warehouse the row belongs to.
                    cl.UpdateQuery("DELETE FROM TabUbicazioneArticolo WHERE ID ='" & IDposizioneInMag & "'", Nothing)
                    Dim intIDMag As Integer
                    intIDMag = Convert.ToInt32(cmbMagazzino.SelectedValue)
                    ' Reloads the current warehouse's placement first, then the summary, then the
                    ' owner.
                    FiltraUbicazione(intIDart, intIDMag)
                    Filtra_RiepilogoUbicazione()
                    ' Aggiorno i riferimenti dell'articolo senza chiudere la form (ModSQL_ArticoloJoinCatMerc)
                    Dim intIDMagCorrArt As Integer
                    intIDMagCorrArt = CType(Me.Owner, Form_Articoli).cmbMagazzino.SelectedValue
                    CType(Me.Owner, Form_Articoli).FiltraUbicazione(intIDart)
                    ' FiltraUbicazione has already refilled this box for the selected warehouse;
                    ' it is cleared only if it still holds the deleted row's ID.
                    If Len2(txtIDUbicazioneArt.Text) <> 0 Then
                        Dim recCor As Integer
                        recCor = Convert.ToInt32(txtIDUbicazioneArt.Text)
                        If IDposizioneInMag = recCor Then
                            txtIDUbicazioneArt.Text = Nothing
                        End If
                    End If

                Case DialogResult.No
                    'annulla
            End Select
        End If
    End Sub

    Public Sub EliminaVoceUbicazione()
        If dg_Ubicazione.RowCount = 0 Then Exit Sub
        Dim intID As Integer
        Dim rigadg As Integer
        Dim resultMsg As String
        Dim appo As String
        rigadg = dg_Ubicazione.CurrentRow.Index
        intID = dg_Ubicazione.Item("IDUbicazione_ub", rigadg).Value
        ' Counts placements of any article that use this location to choose the stronger warning.
        If cl._sqlScalar_int("SELECT COUNT(*) FROM TabUbicazioneArticolo WHERE IDUbicazione ='" & intID & "'", Nothing) > 0 Then
            appo = "Attenzione: ci sono articoli associati a questa ubicazione." & Chr(13) & Chr(10) & "Confermando verranno cancellate le posizioni in magazzino per tutti gli articoli" & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Vuoi eliminare il record corrente?"
        Else : appo = "Vuoi eliminare il record corrente?"
        End If
        resultMsg = MessageBox.Show(appo, "Conferma eliminazione voce", MessageBoxButtons.YesNo)
        Select Case resultMsg
            Case DialogResult.Yes
                ' The location is deleted and its grid reloaded first; the placements using it are
                ' deleted afterwards, then the summary and the owner are refreshed.
                cl.UpdateQuery("DELETE FROM TabUbicazioneVoci WHERE IDUbicazione ='" & intID & "'", Nothing)
                Dim intIDMag As Integer
                intIDMag = Convert.ToInt32(cmbMagazzino.SelectedValue)
                Filtra_Ubicazione(intIDMag)
                'INSERISCO GLI STRUMENTI PER RESETTARE I VALORI CANCELLATI IN MAGAZZINO
                cl.UpdateQuery("DELETE FROM TabUbicazioneArticolo WHERE IDUbicazione ='" & intID & "'", Nothing)
                Filtra_RiepilogoUbicazione()
                ' Aggiorno i riferimenti dell'articolo senza chiudere la form (ModSQL_ArticoloJoinCatMerc)
                Dim intIDMagCorrArt As Integer
                intIDMagCorrArt = CType(Me.Owner, Form_Articoli).cmbMagazzino.SelectedValue
                CType(Me.Owner, Form_Articoli).FiltraUbicazione(intIDart)
            Case DialogResult.No
                'annulla
        End Select

    End Sub

    Public Sub EliminaVocePosizione()
        If dgPosizione.RowCount = 0 Then Exit Sub
        Dim intID As Integer
        Dim rigadg As Integer
        Dim resultMsg As String
        rigadg = dgPosizione.CurrentRow.Index
        intID = dgPosizione.Item("IDPosizione_pos", rigadg).Value
        resultMsg = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione voce", MessageBoxButtons.YesNo)
        Select Case resultMsg
            Case DialogResult.Yes
                ' Does not touch TabUbicazioneArticolo; only the position grid is reloaded here.
                cl.UpdateQuery("DELETE FROM TabPosizioneArticolo WHERE IDPosizione ='" & intID & "'", Nothing)
                Dim intIDMag As Integer
                intIDMag = Convert.ToInt32(cmbMagazzino.SelectedValue)
                Filtra_Posizione(intIDMag)
            Case DialogResult.No
                'annulla
        End Select

    End Sub

    Private Sub btnMagazzino_Click(sender As Object, e As EventArgs) Handles btnMagazzino.Click
        Try
            ' Accedi alla form dei Magazzini
            intElementoSel = 0
            Dim stringa As String
            ' Remembers the current text because repopulating the combo changes the selection.
            stringa = cmbMagazzino.Text
            AperturaForm.visTabMagazzini()
            ' Rebinding raises SelectedIndexChanged and reloads the grids for whatever becomes
            ' selected.
            PopolaCmbMagazzino()

            ' Zero means nothing was chosen in the warehouse form, so the previous combo text is
            ' put back.
            If intElementoSel = 0 Or intElementoSel = 0 Then

                If Len2(stringa) = 0 Then
                    cmbMagazzino.Text = Nothing
                Else
                    cmbMagazzino.Text = stringa
                End If
            Else
                ' Selects the warehouse just chosen, which again reloads the grids through
                ' SelectedIndexChanged.
                cmbMagazzino.SelectedValue = intElementoSel
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' Groglia Ubicazione: occorre selezionare la cella prima che si renda attiva
    Private Sub dg_Ubicazione_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dg_Ubicazione.CellEndEdit
        If dg_Ubicazione.RowCount = 0 Then Exit Sub

        'Stabiliamo quale colonna è stata modificata
        Dim intRiga As Integer
        Dim colonna As Integer
        Dim valoreCella As String

        intRiga = dg_Ubicazione.CurrentRow.Index
        colonna = dg_Ubicazione.CurrentCell.ColumnIndex

        ' Only description edits are checked; the other visible columns are image columns.
        If dg_Ubicazione.Rows(intRiga).Cells("Descrizione_ub").ColumnIndex = colonna Then
            ' A null or blank value is replaced by the text saved on CellEnter, so the grid never
            ' keeps an empty description.
            If IsDBNull(dg_Ubicazione.Item("Descrizione_ub", intRiga).Value) Then
                MessageBox.Show("Valore nullo non consentito!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dg_Ubicazione.Item("Descrizione_ub", intRiga).Value = Trim(txtValoreCellaUbicazione.Text)
                Exit Sub
            End If
            valoreCella = Trim(dg_Ubicazione.Item("Descrizione_ub", intRiga).Value)
            If valoreCella.Length = 0 Then
                MessageBox.Show("Inserire una voce valida!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dg_Ubicazione.Item("Descrizione_ub", intRiga).Value = Trim(txtValoreCellaUbicazione.Text)
                Exit Sub
            Else
                ' Compared after Trim: editing "A1" to " A2 " asks to save "A2", while "A1 "
                ' counts as unchanged and nothing is written.
                If (valoreCella <> Trim(txtValoreCellaUbicazione.Text)) Then
                    ' Aggiorno
                    If (MessageBox.Show("E' stata modificata la voce Ubicazione" & Chr(13) & Chr(10) & "Confermare la modifica?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
                        Dim STRidubicazione As Integer
                        STRidubicazione = dg_Ubicazione.Item("IDUbicazione_ub", intRiga).Value
                        ' The text goes through Apici before being placed in the statement, and
                        ' the row is matched by its hidden ID.
                        cl.UpdateSql("UPDATE TabUbicazioneVoci SET [Descrizione] = '" & Trim(Apici(valoreCella)) & "' WHERE IDUBicazione ='" & STRidubicazione & "'", DB_connessione.GetConnectionString)
                        Dim intIDMag As Integer
                        intIDMag = cmbMagazzino.SelectedValue
                        ' The new description may be part of the article's placement text, so that
                        ' and the owner are reloaded.
                        FiltraUbicazione(intIDart, intIDMag)
                        ' Aggiorno i riferimenti dell'articolo senza chiudere la form (ModSQL_ArticoloJoinCatMerc)
                        CType(Me.Owner, Form_Articoli).FiltraUbicazione(intIDart)
                    Else
                        ' Declining puts the saved original back into the cell.
                        dg_Ubicazione.Item("Descrizione_ub", intRiga).Value = Trim(txtValoreCellaUbicazione.Text)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub dg_Ubicazione_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dg_Ubicazione.CellEnter
        If dg_Ubicazione.RowCount = 0 Then Exit Sub
        Dim intDatoCella As String
        Dim intRiga As Integer
        Dim colonna As Integer

        intRiga = dg_Ubicazione.CurrentRow.Index
        Dim cella As DataGridViewCell = dg_Ubicazione.CurrentCell
        ' Saves the description as the cell is entered so CellEndEdit can compare and restore it;
        ' a null cell leaves the box holding the previous value.
        If dg_Ubicazione.Rows(intRiga).Cells("Descrizione_ub").ColumnIndex = cella.ColumnIndex Then
            If Not IsDBNull(dg_Ubicazione.Item("Descrizione_ub", intRiga).Value) Then
                intDatoCella = dg_Ubicazione.Item("Descrizione_ub", intRiga).Value
                txtValoreCellaUbicazione.Text = Trim(intDatoCella)
            End If
        End If
    End Sub

    Private Sub dgPosizione_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles dgPosizione.CellEndEdit
        If dgPosizione.RowCount = 0 Then Exit Sub

        'Stabiliamo quale colonna è stata modificata
        Dim intRiga As Integer
        Dim colonna As Integer
        Dim valoreCella As String

        intRiga = dgPosizione.CurrentRow.Index
        colonna = dgPosizione.CurrentCell.ColumnIndex

        ' Same checks as for locations, using the value saved in txtValoreCellaPosizione.
        If dgPosizione.Rows(intRiga).Cells("col_DescrizionePosizione").ColumnIndex = colonna Then
            If IsDBNull(dgPosizione.Item("col_DescrizionePosizione", intRiga).Value) Then
                MessageBox.Show("Valore nullo non consentito!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dgPosizione.Item("col_DescrizionePosizione", intRiga).Value = Trim(txtValoreCellaPosizione.Text)
                Exit Sub
            End If
            valoreCella = Trim(dgPosizione.Item("col_DescrizionePosizione", intRiga).Value)
            If valoreCella.Length = 0 Then
                MessageBox.Show("Inserire una voce valida!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                dgPosizione.Item("col_DescrizionePosizione", intRiga).Value = Trim(txtValoreCellaPosizione.Text)
                Exit Sub
            Else
                ' Compared after Trim, so only real changes prompt for an update.
                If (valoreCella <> Trim(txtValoreCellaPosizione.Text)) Then
                    ' Aggiorno
                    If (MessageBox.Show("E' stata modificata la voce Posizione" & Chr(13) & Chr(10) & "Confermare la modifica?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
                        Dim STRidubicazione As Integer
                        STRidubicazione = dgPosizione.Item("IDPosizione_pos", intRiga).Value
                        ' Matched by the hidden position ID; the text goes through Apici first.
                        cl.UpdateSql("UPDATE TabPosizioneArticolo SET [DescrizionePosizione] = '" & Trim(Apici(valoreCella)) & "' WHERE IDPosizione ='" & STRidubicazione & "'", DB_connessione.GetConnectionString)
                        Dim intIDMag As Integer
                        intIDMag = cmbMagazzino.SelectedValue
                        FiltraUbicazione(intIDart, intIDMag)
                        ' Aggiorno i riferimenti dell'articolo senza chiudere la form (ModSQL_ArticoloJoinCatMerc)
                        CType(Me.Owner, Form_Articoli).FiltraUbicazione(intIDart)
                    Else
                        ' Declining restores the description saved on CellEnter.
                        dgPosizione.Item("col_DescrizionePosizione", intRiga).Value = Trim(txtValoreCellaPosizione.Text)
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub dgPosizione_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgPosizione.CellEnter
        If dgPosizione.RowCount = 0 Then Exit Sub
        Dim intDatoCella As String
        Dim intRiga As Integer
        Dim colonna As Integer

        intRiga = dgPosizione.CurrentRow.Index
        Dim cella As DataGridViewCell = dgPosizione.CurrentCell
        ' Records the description when the cell is entered, as the baseline for
        ' dgPosizione_CellEndEdit.
        If dgPosizione.Rows(intRiga).Cells("col_DescrizionePosizione").ColumnIndex = cella.ColumnIndex Then
            If Not IsDBNull(dgPosizione.Item("col_DescrizionePosizione", intRiga).Value) Then
                intDatoCella = dgPosizione.Item("col_DescrizionePosizione", intRiga).Value
                txtValoreCellaPosizione.Text = Trim(intDatoCella)
            End If
        End If
    End Sub
End Class
