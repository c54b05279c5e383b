''' <summary>
''' Lets the user pick an account from Tab_TipoConto and writes the pick back into the form that
''' opened the dialog. A caller with Owner set calls Visualizza with its own form; Visualizza
''' restores the saved "starts with"/"contains" mode and loads the grid through Filtra, and each
''' change or keystroke in txtCercaXDescr rebuilds the query and rebinds dgElenco. Enter,
''' double-click or Scegli run SelezionaVoce. It stores the row id in the shared intElementoSel and
''' copies id, code and description into fields of the Owner form picked by FormAttivo's name, then
''' closes. The casts treat FormAttivo and Owner as the same form, and closing without a selection
''' resets intElementoSel to 0.
''' </summary>
Public Class dlgPianoConti

    ''' <summary>
    ''' True only after SelezionaVoce has found at least one row; FormClosed reads it to decide
    ''' whether intElementoSel keeps the chosen id or goes back to 0.
    ''' </summary>
    Private VoceSelezionata As Boolean

    ''' <summary>
    ''' Index of the grid's current row at the moment of selection; the three cells of that row are
    ''' read with it.
    ''' </summary>
    Private numriga As Integer

    ''' <summary>
    ''' Form passed to Visualizza; only its Name is read, to choose the branch in TextChanged,
    ''' KeyDown, ChiudiForm, SelezionaVoce and chkDisancora_Click. Until Visualizza runs it is a
    ''' blank Form whose name matches none of those cases.
    ''' </summary>
    Private FormAttivo As New Form

    Private intIDTipoDocAttivo As Integer
    Private intIDTipoContatto As Integer
    Private intIDAnagrafica As Integer

    ''' <summary>
    ''' Last DataSet loaded by _Filtra, the same object the grid is bound to.
    ''' </summary>
    Private DSElencoConti As DataSet
    ''' <summary>
    ''' Mirrors the checked radio button; _Filtra recomputes it from opzCheContieneDescr on every
    ''' call, so the radio button, not this field, decides the filter.
    ''' </summary>
    Private filtraCheContiene As Boolean

    ''' <summary>
    ''' Set by the caller before a selection; for Giroconto it must be "ContoUscita" or
    ''' "ContoEntrata", otherwise SelezionaVoce writes nothing back to that form.
    ''' </summary>
    Public infoTagChiamante As String

    Private Sub dlgPianoConti_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtCercaXDescr.Focus()
    End Sub

    ''' <summary>
    ''' Focusing again on every activation puts the cursor back in the filter box when the user
    ''' returns to the dialog, not only on first display.
    ''' </summary>
    Private Sub dlgPianoConti_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        txtCercaXDescr.Focus()
    End Sub

    Private Sub opzCheiniziaPerDescr_Click(sender As Object, e As EventArgs) Handles opzCheiniziaPerDescr.Click
        ' Stores the chosen mode under this form's name; the string must match the one Visualizza
        ' compares against. The grid is not requeried here: the new mode applies at the next
        ' Filtra, which reads the radio state.
        _Agg_OpzPredefDlg("opzCheiniziaPerDescr", Me.Name)
        txtCercaXDescr.Focus()
    End Sub

    Private Sub opzCheContieneDescr_Click(sender As Object, e As EventArgs) Handles opzCheContieneDescr.Click
        _Agg_OpzPredefDlg("opzCheContieneDescr", Me.Name)
        txtCercaXDescr.Focus()
    End Sub

    ''' <summary>
    ''' Entry point for callers: records the calling form, restores the saved filter mode, loads the
    ''' list and focuses the search box. Any stored value other than "opzCheiniziaPerDescr" selects
    ''' "contains".
    ''' </summary>
    Public Sub Visualizza(ByVal frm As Form)

        FormAttivo = frm

        If _OpzPredefDlg(Me.Name) = "opzCheiniziaPerDescr" Then
            'Filtro la descrizione della voce
            filtraCheContiene = False
            opzCheiniziaPerDescr.Checked = True
        Else
            opzCheContieneDescr.Checked = True
            filtraCheContiene = True
        End If

        ' With the box still empty, Filtra lists every account, so the grid is filled before the
        ' user types anything.
        Filtra()
        txtCercaXDescr.Focus()

    End Sub

    Private Sub dlgPianoConti_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' intElementoSel is shared outside this dialog; resetting it when nothing was chosen means
        ' a caller reading it after Esci, Escape or an empty list sees 0 instead of an earlier id.
        If VoceSelezionata = False Then intElementoSel = 0
    End Sub

    Private Sub dlgPianoConti_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = IconaProgramma()

    End Sub

    Private Sub txtCercaXDescr_GotFocus(sender As Object, e As EventArgs) Handles txtCercaXDescr.GotFocus
        YellowColor(txtCercaXDescr)
    End Sub

    Private Sub txtCercaXDescr_LostFocus(sender As Object, e As EventArgs) Handles txtCercaXDescr.LostFocus
        WhiteColor(txtCercaXDescr)
    End Sub

    Sub Filtra()
        _Filtra()
    End Sub


    ''' <summary>
    ''' Builds the SQL from the search text and mode, loads it through cl._DataSet and rebinds the
    ''' grid. Example: text "cassa" in contains mode gives the condition Descrizione LIKE '%cassa%';
    ''' in starts-with mode it gives LIKE 'cassa%'. Blank or whitespace-only text adds no condition,
    ''' so every row passing IDTipoConto &gt;'0' is listed.
    ''' </summary>
    Sub _Filtra()
        'Elenco dei conti presenti nella Tab. TipoConto
        Dim sqlTesto As System.Text.StringBuilder
        Dim strSQL As String

        Dim CodCorr As String

        ' Any exception from building or running the query empties the grid and is shown to the
        ' user, so no rows of an earlier call remain listed.
        Try

            sqlTesto = New System.Text.StringBuilder()

            If opzCheContieneDescr.Checked Then
                filtraCheContiene = True
            Else
                filtraCheContiene = False
            End If

            ' In starts-with mode CodCorr stays Nothing, which concatenates as an empty string, so
            ' only the trailing wildcard is added.
            If filtraCheContiene Then CodCorr = "%"

            If Not Trim(txtCercaXDescr.Text) = "" Then
                ' The search text passes through Apici before it is placed inside the quoted
                ' literal; the trailing % is always appended, so both modes accept any characters
                ' after the typed text.
                sqlTesto.Append(" AND " & "Descrizione" & " LIKE '" & CodCorr & Trim(Apici(txtCercaXDescr.Text)) & "%'")
            End If

            strSQL = "SELECT IDTipoConto, CodConto, Descrizione FROM Tab_TipoConto " & _
                     "WHERE IDTipoConto >'0' " & sqlTesto.ToString().Substring(0)


            Dim ds As New DataSet
            ds = cl._DataSet(strSQL, "Tab_TipoConto")

            ' Set before DataSource so that only the designer's three columns appear; they bind
            ' through their DataPropertyName, which must match the names in the SELECT list.
            dgElenco.AutoGenerateColumns = False
            dgElenco.DataSource = ds
            ' DataMember must equal the table name passed to _DataSet, since it selects that table
            ' within the DataSet.
            dgElenco.DataMember = "Tab_TipoConto"

            DSElencoConti = ds

        Catch ex As Exception
            dgElenco.DataSource = Nothing
            DSElencoConti = Nothing
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtCercaXDescr_TextChanged(sender As Object, e As EventArgs) Handles txtCercaXDescr.TextChanged
        ' When the box is emptied and the caller is Form_Articoli, the owner's txtRicerca is
        ' cleared as well; the other named callers need nothing. Owner must be set here, because
        ' its Name is read before the Select.
        If Len2(txtCercaXDescr.Text) = 0 Then
            Dim NomeFormAttivo As String = FormAttivo.Name
            Dim NomeFormChiamante As String = Owner.Name
            With FormAttivo
                Select Case .Name
                    Case "Form_Articoli"
                        CType(Owner, Form_Articoli).txtRicerca.Text = Nothing
                    Case "VBTouch_Screen"
                    Case "frmInsScritturaManuale"
                End Select
            End With
        End If
        ' Runs on every change, so the grid follows each keystroke.
        Filtra()
    End Sub

    Private Sub txtCercaXDescr_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCercaXDescr.KeyDown

        ' Down hands focus to the grid so the arrow keys move through the rows.
        If e.KeyCode = Keys.Down Then

            dgElenco.Focus()

            With FormAttivo
                Select Case .Name
                    Case "frmInsScritturaManuale"
                End Select
            End With

        ElseIf e.KeyCode = Keys.Return Then

            SelezionaVoce()

        ElseIf e.KeyCode = Keys.Escape Then

            ChiudiForm()

        End If

        ' Runs for every key pressed in the box, whichever branch above was taken, requerying the
        ' grid each time.
        Filtra()


        If e.KeyCode = Keys.Escape Then ChiudiForm()

    End Sub

    Private Sub dgElenco_KeyDown(sender As Object, e As KeyEventArgs) Handles dgElenco.KeyDown

        ' Enter on the grid selects the highlighted row, the same as double-click or Scegli.
        If e.KeyCode = Keys.Return Then

            SelezionaVoce()

        End If

    End Sub

    ''' <summary>
    ''' Returns focus to the search field of the calling form for the two callers listed, then
    ''' closes without selecting, so FormClosed resets intElementoSel to 0. Owner must be the form
    ''' named by FormAttivo for the casts to succeed.
    ''' </summary>
    Sub ChiudiForm()
        With FormAttivo
            Select Case .Name
                Case "Form_Articoli"
                    CType(Owner, Form_Articoli).txtRicerca.Focus()
                Case "VBTouch_Screen"
                    CType(Owner, VBTouch_Screen).txtBarcode.Focus()
            End Select
        End With

        Me.Close()

    End Sub

    Private Sub dgElencoNominativi_DoubleClick(sender As Object, e As EventArgs) Handles dgElenco.DoubleClick

        SelezionaVoce()

    End Sub

    Private Sub btnConferma_Clicked(sender As Object, e As Button)
        SelezionaVoce()
    End Sub

    Sub SelezionaVoce()

        ' With no rows there is nothing to read; the dialog stays open and VoceSelezionata stays
        ' False.
        If dgElenco.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            VoceSelezionata = True
        End If

        ' With MultiSelect off and full-row selection, the current row is the single row the user
        ' highlighted.
        numriga = dgElenco.CurrentRow.Index

        ' The hidden IDTipoConto column holds the id; CInt converts the cell value, and the result
        ' goes into the shared intElementoSel that callers read after the dialog closes.
        intElementoSel = CInt(dgElenco("IDTipoConto", numriga).Value)

        Dim CodConto As String
        Dim DescrConto As String

        ' Cells are addressed by the column Name set in the designer, which here equals the
        ' DataPropertyName.
        CodConto = CStr(dgElenco("CodConto", numriga).Value)
        DescrConto = CStr(dgElenco("Descrizione", numriga).Value)

        Dim NomeFormChiamante As String
        NomeFormChiamante = Owner.Name

        ' Each caller has its own fields, so the branch is chosen by the calling form's name and
        ' Owner is cast to that type. Id 0 keeps the trimmed description the user typed, or clears
        ' an empty one; any other id writes the id, the description and, for some callers, the
        ' code. Example: row 12, "C01", "Banca" for DlgBanche sets txtIDConto to "12", txtConto to
        ' "C01" and txtDescrizione to "Banca". Names with empty branches receive nothing, but the
        ' dialog still closes.
        With FormAttivo
            Select Case .Name
                Case "frmInsScritturaManuale"

                Case "DlgBanche"

                    'Inserimento manuale
                    Dim DescrizioneManuale As String
                    DescrizioneManuale = Trim(CType(Owner, DlgBanche).txtDescrizione.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(DescrizioneManuale) = 0 Then
                            CType(Owner, DlgBanche).txtDescrizione.Text = Nothing
                        Else
                            CType(Owner, DlgBanche).txtDescrizione.Text = DescrizioneManuale
                        End If
                    Else

                        CType(Owner, DlgBanche).txtIDConto.Text = intElementoSel
                        CType(Owner, DlgBanche).txtConto.Text = CodConto
                        CType(Owner, DlgBanche).txtDescrizione.Text = DescrConto

                    End If

                Case "frmDettCorrisp"

                    'Inserimento manuale
                    Dim DescrizioneManuale As String
                    DescrizioneManuale = Trim(CType(Owner, frmDettCorrisp).txtDescrizione.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(DescrizioneManuale) = 0 Then
                            CType(Owner, frmDettCorrisp).txtDescrizione.Text = Nothing
                        Else
                            CType(Owner, frmDettCorrisp).txtDescrizione.Text = DescrizioneManuale
                        End If
                    Else

                        CType(Owner, frmDettCorrisp).txtIDConto.Text = intElementoSel
                        CType(Owner, frmDettCorrisp).txtConto.Text = CodConto
                        CType(Owner, frmDettCorrisp).txtDescrizione.Text = DescrConto

                    End If

                Case "Giroconto"

                    ' Giroconto uses this dialog for two accounts: infoTagChiamante picks the
                    ' first pair of fields (txtIDConto, txtDescrizione) or the second
                    ' (txtIDConto2, txtDescrizione2). The code is not written to either pair.
                    If infoTagChiamante = "ContoUscita" Then

                        'Inserimento manuale
                        Dim DescrizioneManuale As String
                        DescrizioneManuale = Trim(CType(Owner, Giroconto).txtDescrizione.Text)

                        If intElementoSel = 0 Or intElementoSel = 0 Then
                            If Len2(DescrizioneManuale) = 0 Then
                                CType(Owner, Giroconto).txtDescrizione.Text = Nothing
                            Else
                                CType(Owner, Giroconto).txtDescrizione.Text = DescrizioneManuale
                            End If
                        Else

                            CType(Owner, Giroconto).txtIDConto.Text = intElementoSel
                            CType(Owner, Giroconto).txtDescrizione.Text = DescrConto

                        End If

                    ElseIf infoTagChiamante = "ContoEntrata" Then
                        'conto di Entrata --ContoEntrata

                        Dim DescrizioneManuale As String
                        DescrizioneManuale = Trim(CType(Owner, Giroconto).txtDescrizione2.Text)

                        If intElementoSel = 0 Or intElementoSel = 0 Then
                            If Len2(DescrizioneManuale) = 0 Then
                                CType(Owner, Giroconto).txtDescrizione2.Text = Nothing
                            Else
                                CType(Owner, Giroconto).txtDescrizione2.Text = DescrizioneManuale
                            End If
                        Else

                            CType(Owner, Giroconto).txtIDConto2.Text = intElementoSel
                            CType(Owner, Giroconto).txtDescrizione2.Text = DescrConto

                        End If

                    End If

                Case "Elenco_ModPagamento"

                Case "LibroContabile"

                Case "PrimaNotaContabile"

                    'Inserimento manuale
                    Dim DescrizioneManuale As String
                    DescrizioneManuale = Trim(CType(Owner, PrimaNotaContabile).txtDescrizione.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(DescrizioneManuale) = 0 Then
                            CType(Owner, PrimaNotaContabile).txtDescrizione.Text = Nothing
                        Else
                            CType(Owner, PrimaNotaContabile).txtDescrizione.Text = DescrizioneManuale
                        End If
                    Else
                        CType(Owner, PrimaNotaContabile).txtIDConto.Text = intElementoSel
                        CType(Owner, PrimaNotaContabile).txtDescrizione.Text = DescrConto
                        ' FiltraRecord is called only after a nonzero id has been written, so the
                        ' owner runs it with the new account already in txtIDConto and
                        ' txtDescrizione.
                        CType(Owner, PrimaNotaContabile).FiltraRecord()
                    End If

                Case "Form_Movimenti"

                    'Inserimento manuale
                    Dim DescrizioneManuale As String
                    DescrizioneManuale = Trim(CType(Owner, Form_Movimenti).txtDescrizioneConto.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(DescrizioneManuale) = 0 Then
                            CType(Owner, Form_Movimenti).txtDescrizioneConto.Text = Nothing
                        Else
                            CType(Owner, Form_Movimenti).txtDescrizioneConto.Text = DescrizioneManuale
                        End If
                    Else
                        CType(Owner, Form_Movimenti).txtIDConto.Text = intElementoSel
                        CType(Owner, Form_Movimenti).txtDescrizioneConto.Text = DescrConto
                        CType(Owner, Form_Movimenti).FiltraRecord()
                    End If

                Case "FrmStatisticheArticoli"

                    'Inserimento manuale
                    Dim DescrizioneManuale As String
                    DescrizioneManuale = Trim(CType(Owner, FrmStatisticheArticoli).txtDescrizioneConto.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(DescrizioneManuale) = 0 Then
                            CType(Owner, FrmStatisticheArticoli).txtDescrizioneConto.Text = Nothing
                        Else
                            CType(Owner, FrmStatisticheArticoli).txtDescrizioneConto.Text = DescrizioneManuale
                        End If
                    Else
                        CType(Owner, FrmStatisticheArticoli).txtIDConto.Text = intElementoSel
                        CType(Owner, FrmStatisticheArticoli).txtDescrizioneConto.Text = DescrConto
                        CType(Owner, FrmStatisticheArticoli).Filtrarecord()
                    End If


                Case "InsArticoliManuale"

                    'Inserimento manuale
                    Dim DescrizioneManuale As String
                    DescrizioneManuale = Trim(CType(Owner, InsArticoliManuale).txtDescrizione.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(DescrizioneManuale) = 0 Then
                            CType(Owner, InsArticoliManuale).txtDescrizione.Text = Nothing
                        Else
                            CType(Owner, InsArticoliManuale).txtDescrizione.Text = DescrizioneManuale
                        End If
                    Else
                        CType(Owner, InsArticoliManuale).txtIDConto.Text = intElementoSel
                        CType(Owner, InsArticoliManuale).txtCodConto.Text = CodConto
                        CType(Owner, InsArticoliManuale).txtDescrizioneConto.Text = DescrConto
                    End If

                Case "Form_RegFatture"

                    'Inserimento manuale
                    Dim DescrizioneManuale As String
                    DescrizioneManuale = Trim(CType(Owner, Form_RegFatture).txtDescrizione.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then

                        If Len2(DescrizioneManuale) = 0 Then
                            CType(Owner, Form_RegFatture).txtDescrizione.Text = Nothing
                        Else
                            CType(Owner, Form_RegFatture).txtDescrizione.Text = DescrizioneManuale
                        End If

                    Else

                        CType(Owner, Form_RegFatture).txtIDConto.Text = intElementoSel
                        CType(Owner, Form_RegFatture).txtDescrizioneConto.Text = DescrConto
                        ' Form_RegFatture gets the account description in both txtDescrizioneConto
                        ' and txtDescrizione, replacing any description typed there.
                        CType(Owner, Form_RegFatture).txtDescrizione.Text = DescrConto

                    End If

                Case "Form_RegNCreditoForn"

                    'Inserimento manuale
                    Dim DescrizioneManuale As String
                    DescrizioneManuale = Trim(CType(Owner, Form_RegNCreditoForn).txtDescrizione.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then

                        If Len2(DescrizioneManuale) = 0 Then
                            CType(Owner, Form_RegNCreditoForn).txtDescrizione.Text = Nothing
                        Else
                            CType(Owner, Form_RegNCreditoForn).txtDescrizione.Text = DescrizioneManuale
                        End If

                    Else

                        CType(Owner, Form_RegNCreditoForn).txtIDConto.Text = intElementoSel
                        CType(Owner, Form_RegNCreditoForn).txtDescrizioneConto.Text = DescrConto
                        CType(Owner, Form_RegNCreditoForn).txtDescrizione.Text = DescrConto

                    End If

                Case "RegistrazioneContabile"

                Case "Form_Pagamento"

                    'Inserimento manuale
                    Dim DescrizioneManuale As String
                    DescrizioneManuale = Trim(CType(Owner, Form_Pagamento).txtDescrizione.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(DescrizioneManuale) = 0 Then
                            CType(Owner, Form_Pagamento).txtDescrizione.Text = Nothing
                        Else
                            CType(Owner, Form_Pagamento).txtDescrizione.Text = DescrizioneManuale
                        End If
                    Else

                        CType(Owner, Form_Pagamento).txtIDConto.Text = intElementoSel
                        CType(Owner, Form_Pagamento).txtConto.Text = CodConto
                        CType(Owner, Form_Pagamento).txtDescrizione.Text = DescrConto
                    End If

                Case "frmTotaliPerCentriCosto" 'Aggregazioni su CentroDiCosto

                    'Inserimento manuale
                    Dim DescrizioneManuale As String
                    DescrizioneManuale = Trim(CType(Owner, frmTotaliPerCentriCosto).txtDescrizione.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then

                        If Len2(DescrizioneManuale) = 0 Then
                            CType(Owner, frmTotaliPerCentriCosto).txtDescrizione.Text = Nothing
                        Else
                            CType(Owner, frmTotaliPerCentriCosto).txtDescrizione.Text = DescrizioneManuale
                        End If

                    Else

                        CType(Owner, frmTotaliPerCentriCosto).txtIDConto.Text = intElementoSel
                        CType(Owner, frmTotaliPerCentriCosto).txtDescrizione.Text = DescrConto

                        ' _selTipologiaDoc runs only after txtIDConto and txtDescrizione carry the
                        ' new account.
                        CType(Owner, frmTotaliPerCentriCosto)._selTipologiaDoc()

                    End If

            End Select
        End With

        ' VoceSelezionata is True at this point, so FormClosed leaves intElementoSel holding the
        ' chosen id.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Checking makes the dialog a sizable window and stops there. Unchecking removes the border
    ''' again and, for the document forms, moves the dialog back to a position worked out from the
    ''' owner's controls; for Form_Articoli it closes the dialog instead.
    ''' </summary>
    Private Sub chkDisancora_Click(sender As Object, e As EventArgs) Handles chkDisancora.Click

        If chkDisancora.Checked Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
            Exit Sub
        Else
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        End If

        Select Case Me.FormAttivo.Name
            Case "Form_Articoli"
                Me.Close()

            Case "Form_Documenti", "Form_FattCaricoMagazzino", "Form_DDTFornitori"

                Dim X_FormPartenza As Integer
                Dim Y_FormPartenza As Integer
                Dim X_PulsRientránte As Integer
                Dim Y_PulsRientránte As Integer
                Dim X_Comando As Integer
                Dim Y_Comando As Integer
                Dim AltCasellaComando As Integer
                Dim AltPulsRientránte As Integer

                ' Position is the owner's location plus the X of txtDescrArticolo and the Y of
                ' pannelloInsRapido, pushed down by both controls' heights and fixed margins.
                ' Example: owner at (100, 50), txtDescrArticolo at X 20 with height 22,
                ' pannelloInsRapido at Y 300 with height 40: X = 100+20+15 = 135, Y =
                ' 50+300+22+40+78 = 490.
                If Me.FormAttivo.Name = "Form_Documenti" Then

                    X_FormPartenza = CType(Me.Owner, Form_Documenti).Location.X
                    Y_FormPartenza = CType(Me.Owner, Form_Documenti).Location.Y
                    X_PulsRientránte = CType(Me.Owner, Form_Documenti).txtDescrArticolo.Location.X
                    Y_PulsRientránte = CType(Me.Owner, Form_Documenti).txtDescrArticolo.Location.Y

                    X_Comando = X_FormPartenza + CType(Me.Owner, Form_Documenti).txtDescrArticolo.Location.X
                    Y_Comando = Y_FormPartenza + CType(Me.Owner, Form_Documenti).pannelloInsRapido.Location.Y
                    AltCasellaComando = CType(Me.Owner, Form_Documenti).txtDescrArticolo.Height
                    AltPulsRientránte = CType(Me.Owner, Form_Documenti).pannelloInsRapido.Height

                    Y_Comando = Y_Comando + AltCasellaComando + AltPulsRientránte

                    Me.Location = New System.Drawing.Point(X_Comando + 15, Y_Comando + 78)

                ElseIf Me.FormAttivo.Name = "Form_FattCaricoMagazzino" Then

                    X_FormPartenza = CType(Me.Owner, Form_FattCaricoMagazzino).Location.X
                    Y_FormPartenza = CType(Me.Owner, Form_FattCaricoMagazzino).Location.Y
                    X_PulsRientránte = CType(Me.Owner, Form_FattCaricoMagazzino).txtDescrArticolo.Location.X
                    Y_PulsRientránte = CType(Me.Owner, Form_FattCaricoMagazzino).txtDescrArticolo.Location.Y

                    X_Comando = X_FormPartenza + CType(Me.Owner, Form_FattCaricoMagazzino).txtDescrArticolo.Location.X
                    Y_Comando = Y_FormPartenza + CType(Me.Owner, Form_FattCaricoMagazzino).pannelloInsRapido.Location.Y
                    AltCasellaComando = CType(Me.Owner, Form_FattCaricoMagazzino).txtDescrArticolo.Height
                    AltPulsRientránte = CType(Me.Owner, Form_FattCaricoMagazzino).pannelloInsRapido.Height

                    Y_Comando = Y_Comando + AltCasellaComando + AltPulsRientránte

                    ' Same calculation as for Form_Documenti, but with a vertical margin of 73
                    ' instead of 78; Form_DDTFornitori below uses 73 as well.
                    Me.Location = New System.Drawing.Point(X_Comando + 15, Y_Comando + 73)

                ElseIf Me.FormAttivo.Name = "Form_DDTFornitori" Then

                    X_FormPartenza = CType(Me.Owner, Form_DDTFornitori).Location.X
                    Y_FormPartenza = CType(Me.Owner, Form_DDTFornitori).Location.Y
                    X_PulsRientránte = CType(Me.Owner, Form_DDTFornitori).txtDescrArticolo.Location.X
                    Y_PulsRientránte = CType(Me.Owner, Form_DDTFornitori).txtDescrArticolo.Location.Y

                    X_Comando = X_FormPartenza + CType(Me.Owner, Form_DDTFornitori).txtDescrArticolo.Location.X
                    Y_Comando = Y_FormPartenza + CType(Me.Owner, Form_DDTFornitori).pannelloInsRapido.Location.Y
                    AltCasellaComando = CType(Me.Owner, Form_DDTFornitori).txtDescrArticolo.Height
                    AltPulsRientránte = CType(Me.Owner, Form_DDTFornitori).pannelloInsRapido.Height

                    Y_Comando = Y_Comando + AltCasellaComando + AltPulsRientránte

                    Me.Location = New System.Drawing.Point(X_Comando + 15, Y_Comando + 73)

                End If

        End Select

    End Sub

    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click

        SelezionaVoce()

    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        ' Closing here leaves VoceSelezionata False, so FormClosed resets intElementoSel to 0.
        Me.Close()
    End Sub

    Private Sub opzDescrizioneConto_Click(sender As Object, e As EventArgs)
        dgElenco.Columns("CodConto").Visible = False
        txtCercaXDescr.Focus()
    End Sub

    Private Sub opzCodiceConto_Click(sender As Object, e As EventArgs)
        dgElenco.Columns("CodConto").Visible = True
        txtCercaXDescr.Focus()
    End Sub

End Class
