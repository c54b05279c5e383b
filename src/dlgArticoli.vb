' Article lookup dialog. Visualizza receives the calling form, restores the saved
' starts-with/contains option, sets which code column the grid shows and runs the first query.
' Every change in the search box runs _Filtra again, which builds a SQL WHERE clause from the box
' text, the filter type and the backup-drive state, then binds the ARTICOLI result to dgElenco.
' Enter, double-click or the confirm button call SelezionaVoce, which stores the chosen ID in
' intElementoSel and writes it back into the owner. FormAttivo's name picks the branch, but
' Me.Owner is the instance actually changed, so both must be the same form.
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Text

Public Class dlgArticoli
    ''' <summary>
    ''' Set by SelezionaVoce; FormClosed reads it to decide whether intElementoSel keeps the chosen
    ''' ID or is reset to 0.
    ''' </summary>
    Dim VoceSelezionata As Boolean
    Dim numriga As Integer
    ''' <summary>
    ''' Until Visualizza replaces it, this is an unnamed Form whose name matches none of the Select
    ''' Case branches, so the owner-specific code in the handlers does nothing.
    ''' </summary>
    Dim FormAttivo As New Form
    Dim intIDTipoDocAttivo As Integer
    Dim intIDTipoContatto As Integer
    Dim intIDAnagrafica As Integer
    ''' <summary>
    ''' Holds one of "Codice Articolo", "Descrizione" or "Codice a barre". Any other value adds no
    ''' search condition in _Filtra, so every article is listed, and leaves the column visibility
    ''' unchanged.
    ''' </summary>
    Dim strTipoFiltro As String
    ''' <summary>
    ''' Keeps the DataSet from the most recent successful _Filtra call. It is the same object bound
    ''' to dgElenco.
    ''' </summary>
    Dim DSElencoAnagrafica As DataSet

    Private Sub dlgArticoli_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Puts the caret in the search box as soon as the dialog appears, so typing starts
        ' filtering straight away.
        txtCercaXDescr.Focus()

    End Sub

    Private Sub dlgArticoli_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Runs again on every reactivation, so returning from another window also lands in the
        ' search box.
        txtCercaXDescr.Focus()
    End Sub

    Private Sub opzCheiniziaPerDescr_Click(sender As Object, e As EventArgs) Handles opzCheiniziaPerDescr.Click
        ' Saves the choice under this form's name, and Visualizza restores it on the next opening.
        ' The list is not requeried here; the new mode applies at the next _Filtra, for example on
        ' the next keystroke.
        _Agg_OpzPredefDlg("opzCheiniziaPerDescr", Me.Name)
        txtCercaXDescr.Focus()
    End Sub

    Private Sub opzCheContieneDescr_Click(sender As Object, e As EventArgs) Handles opzCheContieneDescr.Click
        _Agg_OpzPredefDlg("opzCheContieneDescr", Me.Name)
        txtCercaXDescr.Focus()
    End Sub

    ''' <summary>
    ''' Mirrors the option buttons; _Filtra re-reads it from opzCheContieneDescr on every run, so
    ''' the value set in Visualizza only matters until then.
    ''' </summary>
    Dim filtraCheContiene As Boolean
    ''' <summary>
    ''' Must run before the dialog is used, because every later handler branches on FormAttivo.Name.
    ''' Steps in order: remember the caller, restore the saved match mode, derive the contact type,
    ''' set column visibility, then run the first query.
    ''' </summary>
    Public Sub Visualizza(ByVal frm As Form, ByVal intIDTipoDoc As Integer, ByVal int_TipoContatto As Integer, ByVal strDescrizione As String, TipoFiltro As String)
        FormAttivo = frm
        intIDTipoDocAttivo = intIDTipoDoc
        strTipoFiltro = TipoFiltro

        ' Only the exact saved value "opzCheiniziaPerDescr" selects starts-with. Anything else,
        ' including no saved value at all, falls back to contains.
        If _OpzPredefDlg(Me.Name) = "opzCheiniziaPerDescr" Then
            filtraCheContiene = False
            Me.opzCheiniziaPerDescr.Checked = True
        Else
            Me.opzCheContieneDescr.Checked = True
            filtraCheContiene = True
        End If

        ' Document type codes map to contact type 1 or 2. Any code not listed, for example 3 or 9,
        ' leaves intIDTipoContatto at its previous value.
        Select Case intIDTipoDoc
            Case 1, 2, 5, 6, 7, 8, 12
                intIDTipoContatto = 1
            Case 4, 10, 11, 13
                intIDTipoContatto = 2
        End Select

        ' The same mapping as TipoRicerca: at most one code column is shown, and only for the two
        ' code-based filter types.
        Select Case strTipoFiltro
            Case "Codice Articolo"
                Me.dgElenco.Columns("CodiceArticolo").Visible = True
                Me.dgElenco.Columns("Barcode").Visible = False
            Case "Descrizione"
                Me.dgElenco.Columns("CodiceArticolo").Visible = False
                Me.dgElenco.Columns("Barcode").Visible = False
            Case "Codice a barre"
                Me.dgElenco.Columns("CodiceArticolo").Visible = False
                Me.dgElenco.Columns("Barcode").Visible = True
        End Select

        Filtra()

        Me.txtCercaXDescr.Focus()

    End Sub

    Private Sub dlgArticoli_FormClosed(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' A close without a confirmed row (Escape, the close button, or the form closed from
        ' outside) zeroes the shared intElementoSel. Any ID written there earlier therefore does
        ' not survive as a selection.
        If Not VoceSelezionata Then
            intElementoSel = 0
        End If
    End Sub

    Private Sub dlgArticoli_Load(ByVal sender As Object, _
                                       ByVal e As System.EventArgs) Handles Me.Load
        Icon = IconaProgramma()

    End Sub

    Private Sub txtCercaXDescr_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCercaXDescr.GotFocus
        YellowColor(txtCercaXDescr)
    End Sub

    Private Sub txtCercaXDescr_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCercaXDescr.LostFocus
        WhiteColor(txtCercaXDescr)
    End Sub
    Public Sub Filtra()
        _Filtra()
    End Sub
    ''' <summary>
    ''' Builds and runs the article query. The only variable parts are the search condition held in
    ''' s and the optional backup-column condition; all three filter types share the same SELECT and
    ''' ORDER BY.
    ''' </summary>
    Public Sub _Filtra()
        Dim NomeDB As String
        Dim simb1 As String
        Try
            Dim s As New StringBuilder

            ' The radio button is read here rather than the stored flag, so the mode in effect is
            ' always the one currently shown on screen.
            If opzCheContieneDescr.Checked Then
                filtraCheContiene = True
            Else
                filtraCheContiene = False
            End If

            If filtraCheContiene = True Then
                ' When contains is off, simb1 stays Nothing, and VB's & turns Nothing into an
                ' empty string. With T as the result of Trim(Apici(text)), contains gives LIKE
                ' '%T%' and starts-with gives LIKE 'T%'.
                simb1 = "%"
            End If

            Select Case strTipoFiltro
                Case "Codice Articolo"
                    ' An empty or all-blank box adds no condition, so the full article list is
                    ' shown.
                    If Trim(txtCercaXDescr.Text) <> "" Then
                        s.Append(" AND CodiceArticolo LIKE '" & simb1 & Trim(Apici(txtCercaXDescr.Text)) & "%'")
                    End If
                Case "Descrizione"
                    If Trim(txtCercaXDescr.Text) <> "" Then
                        s.Append(" AND Descrizione LIKE '" & simb1 & Trim(Apici(txtCercaXDescr.Text)) & "%'")
                    End If
                Case "Codice a barre"
                    If Trim(txtCercaXDescr.Text) <> "" Then
                        Dim intIDArticola As Integer
                        ' A barcode that resolves to an article (non-zero ID) narrows the list to
                        ' that one row. Otherwise the text is treated as a partial barcode and
                        ' matched with LIKE, just as for the other fields.
                        intIDArticola = RecuperaIDArtDaBarcode(Trim(Apici(txtCercaXDescr.Text)))
                        If intIDArticola <> 0 Then
                            s.Append(" AND IDArticolo = '" & intIDArticola & "'")
                        Else
                            s.Append(" AND Barcode LIKE '" & simb1 & Trim(Apici(txtCercaXDescr.Text)) & "%'")
                        End If
                    End If
            End Select


            ' The only difference between the two branches is the colBACK condition. It is added
            ' only while the USB backup service is active and its drive is still present.
            If clUSB.USB_Serv_Backup_Active Then
                'tabella principale 'articoli'
                If Not clUSB.USB_Drive_Backup_IsGone() Then
                    Dim backupTar As Boolean
                    backupTar = False
                    ' The Boolean is concatenated as text, so the appended clause reads " AND
                    ' colBACK = 'False'".
                    s.Append(" AND colBACK = '" & backupTar & "'")
                End If
                ' The IDArticolo > '0' condition gives every appended " AND ..." clause something
                ' to attach to, so s can be empty or hold any number of clauses.
                NomeDB = "SELECT IDArticolo, CodiceArticolo, Barcode, Descrizione FROM ARTICOLI WHERE IDArticolo >'0' " & s.ToString.Substring(0) & " ORDER BY Descrizione"
            Else
                NomeDB = "SELECT IDArticolo, CodiceArticolo, Barcode, Descrizione FROM ARTICOLI WHERE IDArticolo >'0' " & s.ToString.Substring(0) & " ORDER BY Descrizione"
            End If

            Dim DS As New DataSet
            DS = cl._DataSet(NomeDB, "ARTICOLI")

            ' With auto-generation off, only the designer-defined grid columns are shown. Their
            ' names (CodiceArticolo, Barcode, Descrizione) are what the visibility code and
            ' SelezionaVoce refer to.
            dgElenco.AutoGenerateColumns = False
            dgElenco.DataSource = DS
            ' DataMember must match the table name given to cl._DataSet, "ARTICOLI", or the grid
            ' would not find the rows.
            dgElenco.DataMember = "ARTICOLI"

            DSElencoAnagrafica = DS

        Catch ex As Exception
            ' If any step fails, the message is shown and the grid keeps whatever it was bound to
            ' before, since binding happens only after the query succeeds.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub txtCercaXDescr_TextChanged(sender As Object, e As EventArgs) Handles txtCercaXDescr.TextChanged
        ' Clearing the box also clears the linked search fields on the owner form. For
        ' Form_TraceLottiSeriali it clears the article ID too, so the owner no longer holds a
        ' previous pick.
        If (Len2(txtCercaXDescr.Text) = 0) Then
            Select Case FormAttivo.Name
                Case "Form_Articoli"
                    Dim frm As Form_Articoli
                    frm = Me.Owner
                    frm.txtRicerca.Text = Nothing
                ' For this owner, the filter type is taken again from the owner's option button on
                ' every text change, overriding the type passed to Visualizza.
                Case "Form_TraceLottiSeriali"
                    Dim frm As Form_TraceLottiSeriali
                    frm = Me.Owner
                    frm.txtFiltraPerCodArtDescr.Text = Nothing
                    frm.txtIDArticolo.Text = Nothing
                    If frm.opzFiltraCodArt.Checked Then
                        strTipoFiltro = "Codice Articolo"
                    Else
                        strTipoFiltro = "Descrizione"
                    End If
                    TipoRicerca(strTipoFiltro)
                Case "serialeXarticolo"
                    Dim frm As serialeXarticolo
                    frm = Me.Owner
                    frm.txtFiltraPerCodArtDescr.Text = Nothing
                    frm.txtIDArticolo.Text = Nothing
                Case "VBTouch_Screen"
            End Select
        Else
            Select Case FormAttivo.Name
                Case "Form_TraceLottiSeriali"
                    Dim frm As Form_TraceLottiSeriali
                    frm = Me.Owner
                    If frm.opzFiltraCodArt.Checked Then
                        strTipoFiltro = "Codice Articolo"
                    Else
                        strTipoFiltro = "Descrizione"
                    End If
                    TipoRicerca(strTipoFiltro)
            End Select
        End If
        ' Runs on every text change, including a cleared box, which brings back the full list.
        Filtra()
    End Sub
    ''' <summary>
    ''' The parameter shadows the field of the same name, so this only updates the grid columns and
    ''' never changes the filter type that _Filtra uses.
    ''' </summary>
    Private Sub TipoRicerca(ByVal strTipoFiltro As String)
        Select Case strTipoFiltro
            Case "Codice Articolo"
                dgElenco.Columns("CodiceArticolo").Visible = True
                dgElenco.Columns("Barcode").Visible = False
            Case "Descrizione"
                dgElenco.Columns("CodiceArticolo").Visible = False
                dgElenco.Columns("Barcode").Visible = False
            Case "Codice a barre"
                dgElenco.Columns("CodiceArticolo").Visible = False
                dgElenco.Columns("Barcode").Visible = True
        End Select
    End Sub
    Private Sub txtCercaXDescr_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles txtCercaXDescr.KeyDown
        ' Down moves into the grid and copies the trimmed search text into the owner's own search
        ' field, so the owner shows what was typed.
        If e.KeyCode = Keys.Down Then
            dgElenco.Focus()
            Select Case FormAttivo.Name
                Case "Form_Articoli"
                    Dim frm As Form_Articoli
                    frm = Me.Owner
                    frm.txtRicerca.Text = Trim(txtCercaXDescr.Text)
                Case "Form_TraceLottiSeriali"
                    Dim frm As Form_TraceLottiSeriali
                    frm = Me.Owner
                    frm.txtFiltraPerCodArtDescr.Text = Trim(txtCercaXDescr.Text)
                Case "serialeXarticolo"
                    Dim frm As serialeXarticolo
                    frm = Me.Owner
                    frm.txtFiltraPerCodArtDescr.Text = Trim(txtCercaXDescr.Text)
                Case "VBTouch_Screen"

                Case "Form_Documenti"
                    Dim frm As Form_Documenti
                    frm = Me.Owner
                    frm.txtDescrArticolo.Text = Trim(txtCercaXDescr.Text)

                Case "Form_FattCaricoMagazzino"
                    Dim frm As Form_FattCaricoMagazzino
                    frm = Me.Owner
                    frm.txtDescrArticolo.Text = Trim(txtCercaXDescr.Text)

                Case "Form_DDTFornitori"
                    Dim frm As Form_DDTFornitori
                    frm = Me.Owner
                    frm.txtDescrArticolo.Text = Trim(txtCercaXDescr.Text)

            End Select

        ElseIf e.KeyCode = Keys.Enter Then
            SelezionaVoce()

        ElseIf e.KeyCode = Keys.Escape Then
            ' Escape returns before Filtra, so no query runs on a dialog that is closing.
            ChiudiForm()
            Exit Sub
        End If

        ' Runs after Down, Enter and any other key alike. Enter may already have closed the dialog
        ' through SelezionaVoce.
        Filtra()

        If e.KeyCode = Keys.Escape Then
            ChiudiForm()

        End If
    End Sub
    Private Sub dgElenco_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgElenco.KeyDown
        If e.KeyCode = Keys.Enter Then
            SelezionaVoce()
        End If
    End Sub

    ''' <summary>
    ''' Hands the focus back to the owner's search field before closing. Owners not listed, such as
    ''' Form_Documenti, get no explicit focus change.
    ''' </summary>
    Public Sub ChiudiForm()
        Select Case FormAttivo.Name
            Case "Form_Articoli"
                Dim frm As Form_Articoli
                frm = Me.Owner
                frm.txtRicerca.Focus()
            Case "Form_TraceLottiSeriali"
                Dim frm As Form_TraceLottiSeriali
                frm = Me.Owner
                frm.txtFiltraPerCodArtDescr.Focus()
            Case "serialeXarticolo"
                Dim frm As serialeXarticolo
                frm = Me.Owner
                frm.txtFiltraPerCodArtDescr.Focus()
            Case "VBTouch_Screen"
                Dim frm As VBTouch_Screen
                frm = Me.Owner
                frm.txtBarcode.Focus()
        End Select
        Me.Close()

    End Sub
    Private Sub dgElencoNominativi_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgElenco.DoubleClick
        SelezionaVoce()
    End Sub
    ''' <summary>
    ''' Its second parameter is a Button rather than EventArgs and it has no Handles clause; the
    ''' click is wired through btnConferma_Click.
    ''' </summary>
    Private Sub btnConferma_Clicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.Button)
        SelezionaVoce()
    End Sub
    ''' <summary>
    ''' With an empty grid, nothing is written and the dialog stays open. Otherwise the ID from the
    ''' current row is stored in intElementoSel, the owner is updated according to its name, and the
    ''' dialog closes.
    ''' </summary>
    Public Sub SelezionaVoce()

        If dgElenco.RowCount = 0 Then
            VoceSelezionata = False

        Else
            VoceSelezionata = True
            numriga = dgElenco.CurrentRow.Index
            ' Column 0 is taken as the article ID, so the grid's first column must stay bound to
            ' IDArticolo.
            intElementoSel = dgElenco.Item(0, numriga).Value

            Select Case FormAttivo.Name
                Case "Form_Articoli"
                    Dim frm As Form_Articoli
                    frm = Me.Owner

                    Dim strDescrizione As String
                    strDescrizione = Trim(frm.txtDescrizione.Text)

                    ' An ID of 0 means no real article. The owner's own text is then only trimmed
                    ' and written back, and a blank result becomes Nothing.
                    If intElementoSel = 0 Or (intElementoSel = 0) Then
                        If (Len2(strDescrizione) = 0) Then
                            frm.txtDescrizione.Text = Nothing
                        Else
                            frm.txtDescrizione.Text = strDescrizione
                        End If
                    Else
                        ' The owner's fields are cleared before loading the chosen article, then
                        ' it switches to its first tab and its search box is cleared.
                        frm.PulisciCampi()
                        frm.PopolaTextBox(intElementoSel)
                        frm.TabPanello.SelectedIndex = 0
                        frm.txtRicerca.Text = Nothing
                    End If

                Case "Form_TraceLottiSeriali"
                    Dim frm As Form_TraceLottiSeriali
                    frm = Me.Owner

                    Dim strDescrizione As String
                    strDescrizione = Trim(frm.txtFiltraPerCodArtDescr.Text)

                    If intElementoSel = 0 Or (intElementoSel = 0) Then
                        If (Len2(strDescrizione) = 0) Then
                            frm.txtFiltraPerCodArtDescr.Text = Nothing
                        Else
                            frm.txtFiltraPerCodArtDescr.Text = strDescrizione
                        End If
                    Else
                        Dim numriga = dgElenco.CurrentRow.Index
                        Dim strDescr As String
                        ' A NULL description in the database becomes an empty string before it
                        ' reaches the owner's text box.
                        If Not IsDBNull(dgElenco.Item("Descrizione", numriga).Value) Then
                            strDescr = dgElenco.Item("Descrizione", numriga).Value
                        Else
                            strDescr = ""
                        End If

                        frm.txtFiltraPerCodArtDescr.Text = strDescr
                        frm.txtIDArticolo.Text = intElementoSel

                        ' The ID is written to the owner before FiltraRecord is called, so that
                        ' call sees the new article.
                        frm.FiltraRecord()

                    End If
                Case "serialeXarticolo"
                    Dim frm As serialeXarticolo
                    frm = Me.Owner


                    Dim strDescrizione As String
                    strDescrizione = Trim(frm.txtFiltraPerCodArtDescr.Text)

                    If intElementoSel = 0 Or (intElementoSel = 0) Then
                        If (Len2(strDescrizione) = 0) Then
                            frm.txtFiltraPerCodArtDescr.Text = Nothing
                        Else
                            frm.txtFiltraPerCodArtDescr.Text = strDescrizione
                        End If
                    Else
                        Dim numriga = dgElenco.CurrentRow.Index
                        Dim strDescr As String
                        If Not IsDBNull(dgElenco.Item("Descrizione", numriga).Value) Then
                            strDescr = dgElenco.Item("Descrizione", numriga).Value
                        Else
                            strDescr = ""
                        End If

                        frm.txtFiltraPerCodArtDescr.Text = strDescr
                        frm.txtIDArticolo.Text = intElementoSel

                        ' As with Form_TraceLottiSeriali, ID and description are set first, then
                        ' the owner's lot/serial filter runs.
                        frm.FiltraLottoSeriale()
                    End If

                ' Has no branch of its own. The dialog still closes below, and intElementoSel
                ' keeps the chosen ID because VoceSelezionata is True.
                Case "VBTouch_Screen"

                Case "Form_Documenti"
                    Dim frm As Form_Documenti
                    frm = Me.Owner

                    Dim strDescrizione As String
                    strDescrizione = Trim(frm.txtDescrArticolo.Text)

                    If intElementoSel = 0 Or (intElementoSel = 0) Then
                        If (Len2(strDescrizione) = 0) Then
                            frm.txtDescrArticolo.Text = Nothing
                        Else
                            frm.txtDescrArticolo.Text = strDescrizione
                        End If
                    Else
                        ' Example: if the current row has ID 42 and description NULL, the owner
                        ' gets "" as its description, "42" as its ID text, then
                        ' txtInserimentorapido(42) runs and the focus moves to the quantity box.
                        Dim intMagazzino As Integer
                        Dim strDescr As String

                        intMagazzino = frm.cmbMagazzino.SelectedValue

                        Dim numriga = dgElenco.CurrentRow.Index
                        If Not IsDBNull(dgElenco.Item("Descrizione", numriga).Value) Then
                            strDescr = dgElenco.Item("Descrizione", numriga).Value
                        Else
                            strDescr = ""
                        End If
                        frm.txtDescrArticolo.Text = strDescr
                        frm.txtIDArticolo.Text = intElementoSel
                        frm.txtInserimentorapido(intElementoSel)
                        frm.txtQta.Focus()
                    End If
                Case "Form_FattCaricoMagazzino"
                    Dim frm As Form_FattCaricoMagazzino
                    frm = Me.Owner

                    Dim strDescrizione As String
                    strDescrizione = Trim(frm.txtDescrArticolo.Text)

                    If intElementoSel = 0 Or (intElementoSel = 0) Then
                        If (Len2(strDescrizione) = 0) Then
                            frm.txtDescrArticolo.Text = Nothing
                        Else
                            frm.txtDescrArticolo.Text = strDescrizione
                        End If
                    Else
                        Dim intMagazzino As Integer
                        Dim strDescr As String

                        intMagazzino = frm.cmbMagazzino.SelectedValue

                        Dim numriga = dgElenco.CurrentRow.Index
                        If Not IsDBNull(dgElenco.Item("Descrizione", numriga).Value) Then
                            strDescr = dgElenco.Item("Descrizione", numriga).Value
                        Else
                            strDescr = ""
                        End If
                        frm.txtDescrArticolo.Text = strDescr
                        frm.txtIDArticolo.Text = intElementoSel
                        frm.txtInserimentorapido(intElementoSel)
                        frm.txtQta.Focus()
                    End If

                Case "Form_DDTFornitori"
                    Dim frm As Form_DDTFornitori
                    frm = Me.Owner

                    Dim strDescrizione As String
                    strDescrizione = Trim(frm.txtDescrArticolo.Text)

                    If intElementoSel = 0 Or (intElementoSel = 0) Then
                        If (Len2(strDescrizione) = 0) Then
                            frm.txtDescrArticolo.Text = Nothing
                        Else
                            frm.txtDescrArticolo.Text = strDescrizione
                        End If
                    Else
                        Dim intMagazzino As Integer
                        Dim strDescr As String

                        intMagazzino = frm.cmbMagazzino.SelectedValue

                        Dim numriga = dgElenco.CurrentRow.Index
                        If Not IsDBNull(dgElenco.Item("Descrizione", numriga).Value) Then
                            strDescr = dgElenco.Item("Descrizione", numriga).Value
                        Else
                            strDescr = ""
                        End If
                        frm.txtDescrArticolo.Text = strDescr
                        frm.txtIDArticolo.Text = intElementoSel
                        frm.txtInserimentorapido(intElementoSel)
                        frm.txtQta.Focus()
                    End If

                Case "RettificaGiacenza"
                    Dim frm As RettificaGiacenza
                    frm = Me.Owner

                    If intElementoSel = 0 Or (intElementoSel = 0) Then
                        ' Exit Sub skips the Me.Close() at the end of the method, so here a zero
                        ' ID leaves the dialog open.
                        Exit Sub
                    Else
                        Dim intMagazzino As Integer

                        intMagazzino = frm.cmbMagazzino.SelectedValue

                        ' The dialog passes itself along with the ID, so FiltraArticolo can reach
                        ' this instance.
                        frm.FiltraArticolo(Me, intElementoSel)

                    End If
                Case "StampaEtichettePOS"
                    Dim frm As StampaEtichettePOS
                    frm = Me.Owner
                    If intElementoSel = 0 Or (intElementoSel = 0) Then
                        Dim strDescrizione As String
                        strDescrizione = Trim(frm.txtRicerca.Text)
                        If (Len2(strDescrizione) = 0) Then
                            frm.txtRicerca.Text = Nothing
                        Else
                            frm.txtRicerca.Text = strDescrizione
                        End If
                        ' Leaving early keeps the dialog open, just as in the RettificaGiacenza
                        ' case.
                        Exit Sub
                    Else
                        frm.txtIDArt.Text = intElementoSel
                        ' This owner does not take the description from the grid. It is fetched
                        ' again from ARTICOLI by ID, and the trimmed result fills the owner's
                        ' search box before FiltraRecord runs with the same ID.
                        frm.txtRicerca.Text = Trim(cl.sqlScalar_str("SELECT Descrizione FROM ARTICOLI WHERE IDArticolo ='" & intElementoSel & "'"))

                        frm.FiltraRecord(intElementoSel)

                    End If
                Case "Carico"
                    Dim frm As Carico
                    frm = Me.Owner
                    Dim strDescrizione As String
                    strDescrizione = Trim(frm.txtDescrArticolo.Text)

                    If intElementoSel = 0 Or (intElementoSel = 0) Then
                        If (Len2(strDescrizione) = 0) Then
                            frm.txtDescrArticolo.Text = Nothing
                        Else
                            frm.txtDescrArticolo.Text = strDescrizione
                        End If
                    Else
                        ' Here the owner's own trimmed description is written back instead of the
                        ' grid's, so only the ID changes before RicercaArt runs.
                        frm.txtIDArticolo.Text = intElementoSel
                        frm.txtDescrArticolo.Text = strDescrizione
                        frm.RicercaArt()
                    End If

                Case "Scarica"
                    Dim frm As Scarica
                    frm = Me.Owner
                    Dim strDescrizione As String
                    strDescrizione = Trim(frm.txtDescrArticolo.Text)

                    If intElementoSel = 0 Or (intElementoSel = 0) Then
                        If (Len2(strDescrizione) = 0) Then
                            frm.txtDescrArticolo.Text = Nothing
                        Else
                            frm.txtDescrArticolo.Text = strDescrizione
                        End If
                    Else
                        frm.txtIDArticolo.Text = intElementoSel
                        frm.txtDescrArticolo.Text = strDescrizione
                        frm.RicercaArt()
                    End If
            End Select
            Me.Close()
        End If
    End Sub

    Private Sub chkDisancora_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDisancora.Click
        Dim intCoordX As Integer
        Dim intCoordY As Integer
        ' Checking the box makes the dialog a normal sizable window the user can move. Unchecking
        ' it removes the border and snaps the dialog back to the owner's description box.
        If chkDisancora.Checked Then
            Me.FormBorderStyle = FormBorderStyle.Sizable
        Else
            Me.FormBorderStyle = FormBorderStyle.None
            Select Case FormAttivo.Name
                Case "Form_Articoli"
                    ' With Form_Articoli as owner there is no anchor control to return to, so
                    ' unchecking closes the dialog instead.
                    Me.Close()
                Case "Form_Documenti"
                    Dim frm As Form_Documenti
                    frm = Me.Owner
                    ' X and Y are read separately from the same control and combined into the new
                    ' location of the dialog.
                    intCoordX = Recuperacoordinate_Oggetto(frm.txtDescrArticolo, "X")
                    intCoordY = Recuperacoordinate_Oggetto(frm.txtDescrArticolo, "Y")
                    Me.Location = New Point(intCoordX, intCoordY)

                Case "Form_FattCaricoMagazzino"
                    Dim frm As Form_FattCaricoMagazzino
                    frm = Me.Owner
                    intCoordX = Recuperacoordinate_Oggetto(frm.txtDescrArticolo, "X")
                    intCoordY = Recuperacoordinate_Oggetto(frm.txtDescrArticolo, "Y")
                    Me.Location = New Point(intCoordX, intCoordY)

                Case "Form_DDTFornitori"
                    Dim frm As Form_DDTFornitori
                    frm = Me.Owner
                    intCoordX = Recuperacoordinate_Oggetto(frm.txtDescrArticolo, "X")
                    intCoordY = Recuperacoordinate_Oggetto(frm.txtDescrArticolo, "Y")
                    Me.Location = New Point(intCoordX, intCoordY)
            End Select
        End If
    End Sub

    Private Sub btnConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConferma.Click
        SelezionaVoce()
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        ' Only a StampaEtichettePOS owner with an empty search box is reset: its ID becomes 0 and
        ' its list is filtered with 0. Every other case just closes, without handing focus back
        ' the way ChiudiForm does.
        Select Case FormAttivo.Name
            Case "StampaEtichettePOS"
                Dim strDescrizione As String
                strDescrizione = Trim(txtCercaXDescr.Text)
                If (Len2(strDescrizione) = 0) Then
                    Dim frm As StampaEtichettePOS
                    frm = Me.Owner
                    frm.txtIDArt.Text = 0
                    frm.txtRicerca.Text = Nothing
                    frm.FiltraRecord(0)
                End If
        End Select
        Me.Close()
    End Sub
End Class
