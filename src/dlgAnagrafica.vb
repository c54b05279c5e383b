''' <summary>
''' Lets the user search the ANAGRAFICA contact table, or the DestinazioneMerce delivery-destination
''' table, and passes the chosen record back to the form that opened the dialog. Visualizza has to
''' run first: it stores the calling form, document type, contact type and filter field, restores
''' the saved match mode and checkbox, sets the window title and runs Filtra. Filtra builds a SQL
''' query from the search box, the chosen field, the match mode and the disabled-contacts checkbox,
''' then binds the result to one of two grids; typing, key presses, the filter radio buttons and the
''' checkbox all run it again. SelezionaVoce puts the current row's ID in the shared intElementoSel
''' and, branching on the calling form's name, fills that Owner's fields and starts its refresh
''' before closing. FormClosed sets intElementoSel back to 0 when no selection was made.
''' </summary>
Public Class dlgAnagrafica

    ''' <summary>
    ''' When True before Visualizza, FlowLayoutPanel1 is hidden and Filtra queries DestinazioneMerce
    ''' into dgDestinazione instead of ANAGRAFICA. SelezionaVoce chooses its grid by
    ''' dgElencoNominativi.Visible, not by this flag, so grid visibility has to match it.
    ''' </summary>
    Public bitNominativoInDestinazione As Boolean
    ''' <summary>
    ''' Read only in the PromemoriaConti branch of SelezionaVoce. True sends the selection to the
    ''' supplier fields (txtIDForn, txtCercaPerFornitore) and AggiornaDatagridCompensi instead of
    ''' the general nominativo fields.
    ''' </summary>
    Public FornitoreCompensiInPromemoria As Boolean

    ''' <summary>
    ''' Set True by SelezionaVoce as soon as the active grid has rows, and read in FormClosed to
    ''' decide whether intElementoSel is kept. It stays True when a caller-side number check makes
    ''' SelezionaVoce exit without closing the dialog.
    ''' </summary>
    Private VoceSelezionata As Boolean
    Private numriga As Integer
    ''' <summary>
    ''' Placeholder until Visualizza replaces it with the calling form. Its Name picks the branch in
    ''' SelezionaVoce and btnChiudi_Click, while the casts in those branches act on Owner, so both
    ''' must refer to the same form.
    ''' </summary>
    Private FormAttivo As Form = New Form
    ''' <summary>
    ''' Document type passed to Visualizza. In SelezionaVoce, value 16 skips the DDT numbering check
    ''' for Form_DDTFornitori and value 15 skips the invoice number check for
    ''' Form_FattCaricoMagazzino.
    ''' </summary>
    Private intIDTipoDocAttivo As Integer
    ''' <summary>
    ''' Contact type that picks the WHERE clause in Filtra, the title in Visualizza and several
    ''' Owner-specific branches. Visualizza may overwrite the value passed in, based on the document
    ''' type.
    ''' </summary>
    Private intIDTipoContatto As Integer
    Private intIDAnagrafica As Integer

    ''' <summary>
    ''' One of "Rag Sociale", "Partita IVA", "Codice Fiscale", "Cellulare" or "Telefono". Any other
    ''' value makes Filtra add no text condition and leaves the grid's column visibility unchanged.
    ''' </summary>
    Private strTipoFiltro As String
    ''' <summary>
    ''' Holds the last DataSet bound by Filtra. It comes from ANAGRAFICA or from DestinazioneMerce,
    ''' depending on bitNominativoInDestinazione.
    ''' </summary>
    Private DSElencoAnagrafica As DataSet
    ''' <summary>
    ''' True puts a leading % in the LIKE pattern, so the search text can match anywhere in the
    ''' field. False gives a prefix match only.
    ''' </summary>
    Private filtraCheContiene As Boolean

    Private Sub dlgAnagrafica_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Puts focus back in the search box every time the dialog is reactivated, so the user can
        ' type again straight away.
        Me.txtCercaXRagSociale.Focus()
    End Sub

    Private Sub opzCheiniziaPerDescr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzCheiniziaPerDescr.Click
        ' Saves the chosen match mode under this form's name, and Visualizza reads it back through
        ' _OpzPredefDlg the next time. No refilter happens here; Filtra reads the radio button on
        ' its next call, such as the next keystroke.
        Call _Agg_OpzPredefDlg("opzCheiniziaPerDescr", Me.Name)
        Me.txtCercaXRagSociale.Focus()
    End Sub

    Private Sub opzCheContieneDescr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opzCheContieneDescr.Click
        ' Same as the handler above, but saves the "contains" mode.
        Call _Agg_OpzPredefDlg("opzCheContieneDescr", Me.Name)
        Me.txtCercaXRagSociale.Focus()
    End Sub


    ''' <summary>
    ''' Entry point the caller uses before showing the dialog. The order matters: fields are stored,
    ''' options restored and the contact type derived before Filtra runs, because Filtra reads all
    ''' of them. Example: intIDTipoDoc = 3 with int_TipoContatto = 0 gives contact type 2 and the
    ''' title "Ricerca Fornitori". intIDTipoDoc = 0, or a type not listed such as 9, keeps the
    ''' contact type passed in.
    ''' </summary>
    Public Sub Visualizza(ByVal frm As Form, ByVal intIDTipoDoc As Integer, ByVal int_TipoContatto As Integer, ByVal TipoFiltro As String)
        FormAttivo = frm
        intIDTipoDocAttivo = intIDTipoDoc
        intIDTipoContatto = int_TipoContatto
        strTipoFiltro = TipoFiltro

        ' In destination mode the panel is hidden; Filtra then ignores strTipoFiltro and searches
        ' only on SocietàCL2.
        If bitNominativoInDestinazione Then
            Me.FlowLayoutPanel1.Visible = False
        End If

        ' Any saved value other than "opzCheiniziaPerDescr", including no saved value, selects
        ' "contains" mode.
        If _OpzPredefDlg(Me.Name) = "opzCheiniziaPerDescr" Then
            filtraCheContiene = False
            opzCheiniziaPerDescr.Checked = True
        Else
            opzCheContieneDescr.Checked = True
            filtraCheContiene = True
        End If

        ' Shows only the grid column matching the chosen search field, so the matched value is
        ' visible beside the name. The ID and DescrizioneNominativo columns are not touched here.
        ' The same mapping is repeated in opzFiltraRagSociale_Click.
        Select Case strTipoFiltro
            Case "Rag Sociale"
                Me.dgElencoNominativi.Columns("Piva").Visible = False
                Me.dgElencoNominativi.Columns("CodiceFiscale").Visible = False
                Me.dgElencoNominativi.Columns("Cellulare").Visible = False
                Me.dgElencoNominativi.Columns("Telefono").Visible = False

            Case "Partita IVA"
                Me.dgElencoNominativi.Columns("Piva").Visible = True
                Me.dgElencoNominativi.Columns("CodiceFiscale").Visible = False
                Me.dgElencoNominativi.Columns("Cellulare").Visible = False
                Me.dgElencoNominativi.Columns("Telefono").Visible = False

            Case "Codice Fiscale"
                Me.dgElencoNominativi.Columns("CodiceFiscale").Visible = True
                Me.dgElencoNominativi.Columns("Piva").Visible = False
                Me.dgElencoNominativi.Columns("Cellulare").Visible = False
                Me.dgElencoNominativi.Columns("Telefono").Visible = False

            Case "Cellulare"
                Me.dgElencoNominativi.Columns("Cellulare").Visible = True
                Me.dgElencoNominativi.Columns("CodiceFiscale").Visible = False
                Me.dgElencoNominativi.Columns("Piva").Visible = False
                Me.dgElencoNominativi.Columns("Telefono").Visible = False

            Case "Telefono"
                Me.dgElencoNominativi.Columns("Telefono").Visible = True
                Me.dgElencoNominativi.Columns("Cellulare").Visible = False
                Me.dgElencoNominativi.Columns("CodiceFiscale").Visible = False
                Me.dgElencoNominativi.Columns("Piva").Visible = False
        End Select

        ' Document types 1, 2, 5, 6, 7, 8, 12, 16 and 21 force contact type 1, and 3, 4, 10, 11,
        ' 13, 14 and 15 force contact type 2. Any other non-zero document type leaves
        ' int_TipoContatto as passed.
        If intIDTipoDoc <> 0 Then
            Select Case intIDTipoDoc
                Case 1, 2, 5, 6, 7, 8, 12, 16, 21 : intIDTipoContatto = 1
                Case 3, 4, 10, 11, 13, 14, 15 : intIDTipoContatto = 2
            End Select
        End If

        ' Contact types 0 to 4 each get a title. Any other value keeps whatever title the form
        ' already had.
        If intIDTipoContatto = 1 Then
            Me.Text = "Ricerca Clienti"
        ElseIf intIDTipoContatto = 2 Then
            Me.Text = "Ricerca Fornitori"
        ElseIf intIDTipoContatto = 3 Then
            Me.Text = "Ricerca Agenti"
        ElseIf intIDTipoContatto = 4 Then
            Me.Text = "Ricerca Vettori"
        ElseIf intIDTipoContatto = 0 Then
            Me.Text = "Ricerca Clienti \ Fornitori"
        End If


        ' The saved checkbox state is restored before Filtra, so the first query already includes
        ' or excludes disabled contacts as the user last chose.
        Me.CheckMostraContattiDisabilitati.Checked = _VisStatoCheckBox("CheckMostraContattiDisabilitati", Me.Name)

        ' Fills the grid once on opening; the search box may still be empty at this point, which
        ' lists every row of the contact type.
        Call Filtra()

        Me.txtCercaXRagSociale.Focus()

    End Sub

    Private Sub dlgAnagrafica_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' With no confirmed selection, intElementoSel is reset to 0 so the caller cannot pick up a
        ' stale ID. This covers ChiudiForm, btnChiudi, Escape and the window's close box.
        If Not VoceSelezionata Then
            intElementoSel = 0
        End If

    End Sub

    Private Sub dlgAnagrafica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        ' Sets the first focused control before the form shows; Activated then keeps focus there
        ' on later activations.
        Me.ActiveControl = Me.txtCercaXRagSociale
    End Sub

    Private Sub txtCercaXRagSociale_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCercaXRagSociale.GotFocus
        ' Highlights the search box while it has focus; the LostFocus handler below restores
        ' white.
        YellowColor(Me.txtCercaXRagSociale)
    End Sub

    Private Sub txtCercaXRagSociale_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCercaXRagSociale.LostFocus
        WhiteColor(Me.txtCercaXRagSociale)
    End Sub

    ''' <summary>
    ''' One handler serves both grids. SelezionaVoce decides which grid to read by visibility, not
    ''' by sender.
    ''' </summary>
    Private Sub dgElencoNominativi_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgDestinazione.DoubleClick, dgElencoNominativi.DoubleClick
        Call SelezionaVoce()
    End Sub

    ''' <summary>
    ''' Reads the ID and description from the current row of the visible grid, then hands them to
    ''' the caller according to FormAttivo.Name. With no rows it exits, leaving the dialog open and
    ''' VoceSelezionata False. Example: caller "ArchivioDocumenti", current row ID 42 with name
    ''' "Rossi" sets its txtIDAnagr to 42 and txtCercaXNominativo to "Rossi", runs its FiltraRecord
    ''' and closes this dialog.
    ''' </summary>
    Public Sub SelezionaVoce()
        Dim strDescrizione As String

        ' dgElencoNominativi visible means a contact search; otherwise dgDestinazione is read,
        ' which holds the destination rows from Filtra.
        If dgElencoNominativi.Visible Then
            If dgElencoNominativi.RowCount = 0 Then
                VoceSelezionata = False
                Exit Sub
            Else
                VoceSelezionata = True
            End If
            ' Uses the row holding the cell cursor, which a click or the arrow keys set before
            ' Enter or a double-click arrives here.
            numriga = dgElencoNominativi.CurrentRow.Index
            ' The first column's value becomes the selected ID. Filtra only returns rows with
            ' IDAnagrafica above 0, so a real row normally gives a non-zero value here.
            intElementoSel = dgElencoNominativi.Item(0, numriga).Value
            ' The description is trimmed and later used by the branches that copy grid values
            ' directly instead of rereading the database.
            strDescrizione = Trim(dgElencoNominativi.Item("DescrizioneNominativo", numriga).Value.ToString)
        Else
            If dgDestinazione.RowCount = 0 Then
                VoceSelezionata = False
                Exit Sub
            Else
                VoceSelezionata = True
            End If
            numriga = dgDestinazione.CurrentRow.Index
            intElementoSel = dgDestinazione.Item(0, numriga).Value
            ' In destination mode the description comes from the SocietàCL2 column, while the ID
            ' is still the IDAnagrafica of the destination row.
            strDescrizione = Trim(dgDestinazione.Item("col_SocietàCL2", numriga).Value.ToString)
        End If

        ' Branches on the calling form's name but casts Owner. If Owner is not that form type,
        ' CType throws. A caller name with no branch gets nothing written back, and the dialog
        ' simply closes.
        Select Case FormAttivo.Name
            Case "Form_RegNCreditoForn"
                With CType(Owner, Form_RegNCreditoForn)
                    ' Asks the caller whether the entered credit-note number already exists. If it
                    ' does, the label turns dark red and Exit Sub leaves the dialog open without
                    ' applying the contact, so the number has to be corrected first.
                    If .SQL_VerifEsistFatturaFornitore(False) Then

                        .lblNumNotaAcc.Text = "N° Esistente!"
                        .lblNumNotaAcc.BackColor = Color.DarkRed

                        Exit Sub
                    Else
                        .lblNumNotaAcc.Text = "Num. Nota Acc."
                        .lblNumNotaAcc.BackColor = Color.Transparent
                    End If
                    ' With an ID of 0 the caller's text is only normalised: blank becomes Nothing
                    ' and "  Rossi " becomes "Rossi". Otherwise the real contact is loaded.
                    Dim strBuffer As String = Trim(.txtNomInModifica.Text)
                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtNomInModifica.Text = Nothing
                        Else
                            .txtNomInModifica.Text = strBuffer
                        End If
                    Else
                        ' ID and name are reread from ANAGRAFICA by ID, not taken from the grid,
                        ' so the caller gets the stored description. They are set before
                        ' FiltraDatiFornitore and InserisciPagamentiPredefinitiAutom, which run
                        ' after them.
                        .txtIDFornitore.Text = cl._sqlScalar_int("SELECT IDAnagrafica FROM ANAGRAFICA " & _
                                                          " WHERE IDAnagrafica = '" & intElementoSel & "'", Nothing)
                        .txtNomInModifica.Text = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA " & _
                                                          " WHERE IDAnagrafica = '" & intElementoSel & "'")
                        .FiltraDatiFornitore(intElementoSel)

                        Call .InserisciPagamentiPredefinitiAutom()

                    End If

                End With

            ' Same sequence as the credit-note branch, with the invoice number check and the
            ' lblNumFatt label.
            Case "Form_RegFatture"
                With CType(Owner, Form_RegFatture)

                    If .SQL_VerifEsistFatturaFornitore(False) Then
                        .lblNumFatt.Text = "N° Fatt. Esistente!"
                        .lblNumFatt.BackColor = Color.DarkRed
                        Exit Sub
                    Else
                        .lblNumFatt.Text = "N° Fatt. Fornitore"
                        .lblNumFatt.BackColor = Color.Transparent
                    End If
                    Dim strBuffer As String = Trim(.txtNomInModifica.Text)
                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtNomInModifica.Text = Nothing
                        Else
                            .txtNomInModifica.Text = strBuffer
                        End If
                    Else
                        .txtIDFornitore.Text = cl._sqlScalar_int("SELECT IDAnagrafica FROM ANAGRAFICA " & _
                                                          " WHERE IDAnagrafica = '" & intElementoSel & "'", Nothing)
                        .txtNomInModifica.Text = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA " & _
                                                          " WHERE IDAnagrafica = '" & intElementoSel & "'")
                        .FiltraDatiFornitore(intElementoSel)

                        Call .InserisciPagamentiPredefinitiAutom()

                    End If

                End With

            ' Supplier DDT caller; the numbering check comes first, just as in the invoice
            ' branches.
            Case "Form_DDTFornitori"
                With CType(Owner, Form_DDTFornitori)

                    ' Document type 16 skips the DDT number check entirely, so the contact is
                    ' applied even when the number would be reported as existing.
                    If intIDTipoDocAttivo <> 16 Then
                        If .SQL_VerifEsistNUmerazDDTFornitore(False) Then
                            .lblNumDDT.Text = "N° D.D.T. Esistente!"
                            .lblNumDDT.BackColor = Color.DarkRed
                            Exit Sub
                        Else
                            .lblNumDDT.Text = "Num.D.D.T."
                            .lblNumDDT.BackColor = Color.Transparent
                        End If
                    End If

                    Dim strBuffer As String = Trim(.txtNomInModifica.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtNomInModifica.Text = Nothing
                        Else
                            .txtNomInModifica.Text = strBuffer
                        End If
                    Else
                        .txtIDFornitore.Text = cl._sqlScalar_int("SELECT IDAnagrafica FROM ANAGRAFICA " & _
                                                          " WHERE IDAnagrafica = '" & intElementoSel & "'", Nothing)
                        .txtNomInModifica.Text = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA " & _
                                                          " WHERE IDAnagrafica = '" & intElementoSel & "'")
                        .FiltraDatiFornitore(intElementoSel)

                        Call .InserisciPagamentiPredefinitiAutom()

                    End If

                End With

            Case "Form_FattCaricoMagazzino"
                With CType(Owner, Form_FattCaricoMagazzino)

                    ' Document type 15 skips the invoice number check for this caller.
                    If intIDTipoDocAttivo <> 15 Then
                        If .SQL_VerifEsistFatturaFornitore(False) Then
                            .lblNumFattForn.Text = "N° Fatt. Esistente!"
                            .lblNumFattForn.BackColor = Color.DarkRed
                            Exit Sub
                        Else
                            .lblNumFattForn.Text = "N° Fatt. Fornitore"
                            .lblNumFattForn.BackColor = Color.Transparent
                        End If
                    End If

                    Dim strBuffer As String = Trim(.txtNomInModifica.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtNomInModifica.Text = Nothing
                        Else
                            .txtNomInModifica.Text = strBuffer
                        End If
                    Else
                        .txtIDFornitore.Text = cl._sqlScalar_int("SELECT IDAnagrafica FROM ANAGRAFICA " & _
                                                          " WHERE IDAnagrafica = '" & intElementoSel & "'", Nothing)
                        .txtNomInModifica.Text = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA " & _
                                                          " WHERE IDAnagrafica = '" & intElementoSel & "'")
                        .FiltraDatiFornitore(intElementoSel)

                        Call .InserisciPagamentiPredefinitiAutom()

                    End If

                End With

            ' Customer document caller: no number check. The ID goes into txtIDAnagrafica, and
            ' FiltraDatiCliente is used instead of FiltraDatiFornitore.
            Case "Form_Documenti"
                With CType(Owner, Form_Documenti)
                    Dim strBuffer As String = Trim(.txtNomInModifica.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtNomInModifica.Text = Nothing
                        Else
                            .txtNomInModifica.Text = strBuffer
                        End If
                    Else
                        .txtIDAnagrafica.Text = cl._sqlScalar_int("SELECT IDAnagrafica FROM ANAGRAFICA " & _
                                                          " WHERE IDAnagrafica = '" & intElementoSel & "'", Nothing)
                        .txtNomInModifica.Text = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA " & _
                                                          " WHERE IDAnagrafica = '" & intElementoSel & "'")

                        .FiltraDatiCliente(intElementoSel)

                        Call .InserisciPagamentiPredefinitiAutom()

                    End If

                End With

            ' Touch-screen sale: loads the customer like Form_Documenti, then moves focus to the
            ' barcode box so scanning can continue.
            Case "VBTouch_Screen"
                With CType(Owner, VBTouch_Screen)
                    Dim strBuffer As String = Trim(.txtCliente.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtCliente.Text = Nothing
                        Else
                            .txtCliente.Text = strBuffer
                        End If
                    Else
                        .txtIDCliente.Text = cl._sqlScalar_int("SELECT IDAnagrafica FROM ANAGRAFICA " & _
                                                          " WHERE IDAnagrafica = '" & intElementoSel & "'", Nothing)
                        .txtCliente.Text = cl.sqlScalar_str("SELECT DescrizioneNominativo FROM ANAGRAFICA " & _
                                                          " WHERE IDAnagrafica = '" & intElementoSel & "'")

                        .FiltraDatiCliente(intElementoSel)

                        Call .InserisciPagamentiPredefinitiAutom()

                        .txtBarcode.Focus()

                    End If

                End With


            ' Contact register: only FIltraDatiAnagrafica is called with the ID. The register's
            ' own search box keeps whatever text it had.
            Case "FrmAnagrafiche"
                With CType(Owner, FrmAnagrafiche)
                    Dim strBuffer As String = Trim(.txtRicerca.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtRicerca.Text = Nothing
                        Else
                            .txtRicerca.Text = strBuffer
                        End If
                    Else
                        .FIltraDatiAnagrafica(intElementoSel)
                    End If

                End With

            ' Agent register: with a non-zero ID the agent is loaded and the register's search box
            ' cleared. An ID of 0 changes nothing.
            Case "Form_Agenti"
                If Not (intElementoSel = 0 Or intElementoSel = 0) Then
                    CType(Owner, Form_Agenti).FIltraDatiAgente(intElementoSel)

                    CType(Owner, Form_Agenti).txtRicerca.Text = Nothing
                End If

            ' From here on most callers get the grid's ID and trimmed description directly, with
            ' no database reread, followed by that caller's refresh method.
            Case "ArchivioDocumenti"
                With CType(Owner, ArchivioDocumenti)
                    Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtCercaXNominativo.Text = Nothing
                        Else
                            .txtCercaXNominativo.Text = strBuffer
                        End If
                    Else
                        .txtIDAnagr.Text = intElementoSel
                        .txtCercaXNominativo.Text = strDescrizione

                        Call .FiltraRecord()

                    End If
                End With

            ' Fills ID and name only; no refresh is triggered on this caller.
            Case "ImportaArticoli"
                With CType(Owner, ImportaArticoli)
                    Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtCercaXNominativo.Text = Nothing
                        Else
                            .txtCercaXNominativo.Text = strBuffer
                        End If
                    Else
                        .txtIDAnagr.Text = intElementoSel
                        .txtCercaXNominativo.Text = strDescrizione

                    End If
                End With

            Case "SituazionePagamenti"
                ' The same caller has separate agent and customer/supplier filters; the contact
                ' type picks which pair of boxes receives the selection.
                If intIDTipoContatto = TipoContatto_Agente Then
                    With CType(Owner, SituazionePagamenti)
                        Dim strBuffer As String = Trim(.txtCercaXAgente.Text)

                        If intElementoSel = 0 Or intElementoSel = 0 Then
                            If Len2(strBuffer) = 0& Then
                                .txtCercaXAgente.Text = Nothing
                            Else
                                .txtCercaXAgente.Text = strBuffer
                            End If
                        Else
                            .txtIDAnagrAg.Text = intElementoSel
                            .txtCercaXAgente.Text = strDescrizione

                            Call .Filtra()

                        End If
                    End With

                Else
                    With CType(Owner, SituazionePagamenti)
                        Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                        If intElementoSel = 0 Or intElementoSel = 0 Then
                            If Len2(strBuffer) = 0& Then
                                .txtCercaXNominativo.Text = Nothing
                            Else
                                .txtCercaXNominativo.Text = strBuffer
                            End If
                        Else
                            .txtIDAnagr.Text = intElementoSel
                            .txtCercaXNominativo.Text = strDescrizione

                            Call .Filtra()

                        End If
                    End With
                End If


            ' Same pattern: ID and description, then the caller's Filtra.
            Case "FrmSituazioneAssegni"
                With CType(Owner, FrmSituazioneAssegni)
                    Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtCercaXNominativo.Text = Nothing
                        Else
                            .txtCercaXNominativo.Text = strBuffer
                        End If
                    Else
                        .txtIDAnagr.Text = intElementoSel
                        .txtCercaXNominativo.Text = strDescrizione

                        Call .Filtra()

                    End If
                End With


            ' Same pattern; the refresh method here is the lowercase filtra.
            Case "Form_RiepilogoSaldo"
                With CType(Owner, Form_RiepilogoSaldo)
                    Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtCercaXNominativo.Text = Nothing
                        Else
                            .txtCercaXNominativo.Text = strBuffer
                        End If
                    Else
                        .txtIDAnagr.Text = intElementoSel
                        .txtCercaXNominativo.Text = strDescrizione
                        Call .filtra()
                    End If
                End With


            ' Same pattern with the caller's Filtra.
            Case "FrmEsportaRIBA"
                With CType(Owner, FrmEsportaRIBA)
                    Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtCercaXNominativo.Text = Nothing
                        Else
                            .txtCercaXNominativo.Text = strBuffer
                        End If
                    Else
                        .txtIDAnagr.Text = intElementoSel
                        .txtCercaXNominativo.Text = strDescrizione
                        Call .Filtra()
                    End If
                End With


            ' After FiltraRecord the caller's search box is left-aligned. The inner With refers to
            ' the same Owner as the outer one.
            Case "Form_Movimenti"
                With CType(Owner, Form_Movimenti)
                    Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtCercaXNominativo.Text = Nothing
                        Else
                            .txtCercaXNominativo.Text = strBuffer
                        End If
                    Else
                        .txtIDAnagr.Text = intElementoSel
                        .txtCercaXNominativo.Text = strDescrizione

                        Call .FiltraRecord()

                        With CType(Owner, Form_Movimenti)
                            .txtCercaXNominativo.TextAlign = HorizontalAlignment.Left
                        End With

                    End If
                End With


            ' The ID goes into txtIDFornitore. PopolaCmbMarcaArticolo is called after FiltraRecord
            ' and the alignment change.
            Case "Elenco_Articoli"
                With CType(Owner, Elenco_Articoli)
                    Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtCercaXNominativo.Text = Nothing
                        Else
                            .txtCercaXNominativo.Text = strBuffer
                        End If
                    Else
                        .txtIDFornitore.Text = intElementoSel
                        .txtCercaXNominativo.Text = strDescrizione

                        Call .FiltraRecord()

                        With CType(Owner, Elenco_Articoli)
                            .txtCercaXNominativo.TextAlign = HorizontalAlignment.Left
                        End With

                        Call .PopolaCmbMarcaArticolo()

                    End If
                End With

            ' Same as Form_Movimenti, but FiltraRecord is called with False.
            Case "Frm_Inventario"
                With CType(Owner, Frm_Inventario)
                    Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtCercaXNominativo.Text = Nothing
                        Else
                            .txtCercaXNominativo.Text = strBuffer
                        End If
                    Else
                        .txtIDAnagr.Text = intElementoSel
                        .txtCercaXNominativo.Text = strDescrizione

                        Call .FiltraRecord(False)

                        With CType(Owner, Frm_Inventario)
                            .txtCercaXNominativo.TextAlign = HorizontalAlignment.Left
                        End With

                    End If
                End With

            ' Stock load and unload callers get the ID and name only, with no refresh call.
            Case "Carico"
                With CType(Owner, Carico)
                    Dim strBuffer As String = Trim(.txtFornitore.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtFornitore.Text = Nothing
                        Else
                            .txtFornitore.Text = strBuffer
                        End If
                    Else

                        .txtIDNominativo.Text = intElementoSel
                        .txtFornitore.Text = strDescrizione

                    End If
                End With

            Case "Scarica"
                With CType(Owner, Scarica)
                    Dim strBuffer As String = Trim(.txtNominativo.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtNominativo.Text = Nothing
                        Else
                            .txtNominativo.Text = strBuffer
                        End If
                    Else

                        .txtIDNominativo.Text = intElementoSel
                        .txtNominativo.Text = strDescrizione

                    End If
                End With

            ' The caller's selected tab decides the target. On "TabAndamento" the second supplier
            ' pair gets the value and FiltraAndamentoScorte runs; on any other tab the first pair
            ' is used with FiltraSituazioneScorte.
            Case "Form_SituazioniScorte"
                If CType(Owner, Form_SituazioniScorte).TabControl1.SelectedTab.Name = "TabAndamento" Then

                    With CType(Owner, Form_SituazioniScorte)
                        Dim strBuffer As String = Trim(.txtFornitore2.Text)

                        If intElementoSel = 0 Or intElementoSel = 0 Then
                            If Len2(strBuffer) = 0& Then
                                .txtFornitore2.Text = Nothing
                            Else
                                .txtFornitore2.Text = strBuffer
                            End If
                        Else

                            .txtIDFornitore2.Text = intElementoSel
                            .txtFornitore2.Text = strDescrizione

                            Call .FiltraAndamentoScorte()

                        End If
                    End With

                Else

                    With CType(Owner, Form_SituazioniScorte)
                        Dim strBuffer As String = Trim(.txtFornitore.Text)

                        If intElementoSel = 0 Or intElementoSel = 0 Then
                            If Len2(strBuffer) = 0& Then
                                .txtFornitore.Text = Nothing
                            Else
                                .txtFornitore.Text = strBuffer
                            End If
                        Else

                            .txtIDFornitore.Text = intElementoSel
                            .txtFornitore.Text = strDescrizione

                            Call .FiltraSituazioneScorte()

                        End If
                    End With

                End If


            ' Same pattern with the caller's FiltraRecord.
            Case "FrmElencoInPlan"
                With CType(Owner, FrmElencoInPlan)
                    Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtCercaXNominativo.Text = Nothing
                        Else
                            .txtCercaXNominativo.Text = strBuffer
                        End If
                    Else
                        .txtIDAnagr.Text = intElementoSel
                        .txtCercaXNominativo.Text = strDescrizione

                        Call .FiltraRecord()

                    End If
                End With

            Case "PromemoriaConti"
                If Not FornitoreCompensiInPromemoria Then
                    ' The ID is written both to the caller's public intIDAnagrafica field and to
                    ' its text box before AggiornaDatagrid runs.
                    With CType(Owner, PromemoriaConti)
                        Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                        If intElementoSel = 0 Or intElementoSel = 0 Then
                            If Len2(strBuffer) = 0& Then
                                .txtCercaXNominativo.Text = Nothing
                            Else
                                .txtCercaXNominativo.Text = strBuffer
                            End If
                        Else
                            .intIDAnagrafica = intElementoSel
                            .txtIDAnagrafica.Text = intElementoSel
                            .txtCercaXNominativo.Text = strDescrizione

                            Call .AggiornaDatagrid()

                        End If
                    End With

                Else
                    With CType(Owner, PromemoriaConti)
                        Dim strBuffer As String = Trim(.txtCercaPerFornitore.Text)

                        If intElementoSel = 0 Or intElementoSel = 0 Then
                            If Len2(strBuffer) = 0& Then
                                .txtCercaPerFornitore.Text = Nothing
                            Else
                                .txtCercaPerFornitore.Text = strBuffer
                            End If

                        Else
                            .txtIDForn.Text = intElementoSel
                            .txtCercaPerFornitore.Text = strDescrizione

                            Call .AggiornaDatagridCompensi()

                        End If
                    End With

                End If

            Case "frmNuovaNota"
                ' Fills ID field, text box and description, with no refresh call.
                With CType(Owner, frmNuovaNota)
                    Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtCercaXNominativo.Text = Nothing
                        Else
                            .txtCercaXNominativo.Text = strBuffer
                        End If
                    Else
                        .intIDANagrafica = intElementoSel
                        .txtIDAnagrafica.Text = intElementoSel
                        .txtCercaXNominativo.Text = strDescrizione


                    End If
                End With


            ' Same pattern; the refresh method is FiltraInTab.
            Case "frmGestioneBuoni"
                With CType(Owner, frmGestioneBuoni)
                    Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtCercaXNominativo.Text = Nothing
                        Else
                            .txtCercaXNominativo.Text = strBuffer
                        End If
                    Else
                        .txtIDAnagr.Text = intElementoSel
                        .txtCercaXNominativo.Text = strDescrizione
                        Call .FiltraInTab()
                    End If
                End With


            ' Same as Form_Movimenti: FiltraRecord, then the search box is left-aligned.
            Case "PrimaNotaContabile"
                With CType(Owner, PrimaNotaContabile)
                    Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtCercaXNominativo.Text = Nothing
                        Else
                            .txtCercaXNominativo.Text = strBuffer
                        End If
                    Else
                        .txtIDAnagr.Text = intElementoSel
                        .txtCercaXNominativo.Text = strDescrizione
                        Call .FiltraRecord()

                        With CType(Owner, PrimaNotaContabile)
                            .txtCercaXNominativo.TextAlign = HorizontalAlignment.Left
                        End With

                    End If
                End With


            ' Fills ID and description and left-aligns, with no refresh call.
            Case "Frm_InsScadPagManuale"
                With CType(Owner, Frm_InsScadPagManuale)
                    Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtCercaXNominativo.Text = Nothing
                        Else
                            .txtCercaXNominativo.Text = strBuffer
                        End If
                    Else
                        .txtIDAnagr.Text = intElementoSel
                        .txtCercaXNominativo.Text = strDescrizione

                        With CType(Owner, Frm_InsScadPagManuale)
                            .txtCercaXNominativo.TextAlign = HorizontalAlignment.Left
                        End With

                    End If
                End With

            ' After filling ID and name, ScadenzePerCliente loads the due dates for that contact.
            Case "FrmSaldoMultiploScadenze"
                With CType(Owner, FrmSaldoMultiploScadenze)
                    Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtCercaXNominativo.Text = Nothing
                        Else
                            .txtCercaXNominativo.Text = strBuffer
                        End If
                    Else
                        .txtIDAnagr.Text = intElementoSel
                        .txtCercaXNominativo.Text = strDescrizione
                        Call .ScadenzePerCliente()
                    End If
                End With

            ' _selTipologiaDoc runs before the alignment change.
            Case "frmTotaliPerCentriCosto"
                With CType(Owner, frmTotaliPerCentriCosto)
                    Dim strBuffer As String = Trim(.txtCercaXNominativo.Text)

                    If intElementoSel = 0 Or intElementoSel = 0 Then
                        If Len2(strBuffer) = 0& Then
                            .txtCercaXNominativo.Text = Nothing
                        Else
                            .txtCercaXNominativo.Text = strBuffer
                        End If
                    Else
                        .txtIDAnagr.Text = intElementoSel
                        .txtCercaXNominativo.Text = strDescrizione

                        Call ._selTipologiaDoc()

                        With CType(Owner, frmTotaliPerCentriCosto)
                            .txtCercaXNominativo.TextAlign = HorizontalAlignment.Left
                        End With

                    End If
                End With

        End Select
        ' Reached by every branch that did not Exit Sub. FormClosed then finds VoceSelezionata
        ' True and keeps intElementoSel for the caller.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the query from the current dialog state and rebinds the grid. It runs on opening,
    ''' on every text change and key press in the search box, on a filter radio button and on the
    ''' checkbox. The pattern is LIKE '%text%' in "contains" mode and LIKE 'text%' otherwise, with
    ''' the text trimmed and passed through Apici.
    ''' </summary>
    Public Sub Filtra()
        Dim strSQL As String
        Dim strCriterioLike As String
        ' Both flags stay True. They are concatenated into the SQL, so they appear as 'True' in
        ' the customer and supplier conditions.
        Dim bitCliente As Boolean = True
        Dim bitFornitore As Boolean = True

        Try
            Dim str As New System.Text.StringBuilder
            ' The match mode is read from the radio button on every call, so a change saved by the
            ' option handlers takes effect on the next query.
            If Me.opzCheContieneDescr.Checked Then
                filtraCheContiene = True
            Else
                filtraCheContiene = False
            End If
            ' Outside "contains" mode strCriterioLike stays Nothing, which & concatenates as no
            ' text, so the pattern starts with the search text itself.
            If filtraCheContiene Then
                strCriterioLike = "%"
            End If

            ' Contact mode queries ANAGRAFICA into dgElencoNominativi; destination mode, in the
            ' Else branch, queries DestinazioneMerce into dgDestinazione.
            If Not bitNominativoInDestinazione Then
                Dim ds As DataSet
                Select Case strTipoFiltro
                    Case "Rag Sociale"
                        ' A blank or all-space search adds no text condition, so every row allowed
                        ' by the contact-type and disabled filters is listed.
                        If Trim(txtCercaXRagSociale.Text) <> String.Empty Then
                            str.Append(" AND DescrizioneNominativo LIKE '" & strCriterioLike & Trim(Apici(Me.txtCercaXRagSociale.Text)) & "%'")
                        End If

                    Case "Partita IVA"
                        If Trim(txtCercaXRagSociale.Text) <> String.Empty Then
                            str.Append(" AND Piva LIKE '" & strCriterioLike & Trim(Apici(Me.txtCercaXRagSociale.Text)) & "%'")
                        End If


                    Case "Codice Fiscale"
                        If Trim(txtCercaXRagSociale.Text) <> String.Empty Then
                            str.Append(" AND CodiceFiscale LIKE '" & strCriterioLike & Trim(Apici(Me.txtCercaXRagSociale.Text)) & "%'")
                        End If

                    Case "Cellulare"
                        If Trim(txtCercaXRagSociale.Text) <> String.Empty Then
                            str.Append(" AND Cellulare LIKE '" & strCriterioLike & Trim(Apici(Me.txtCercaXRagSociale.Text)) & "%'")
                        End If

                    Case "Telefono"
                        If Trim(txtCercaXRagSociale.Text) <> String.Empty Then
                            str.Append(" AND Telefono LIKE '" & strCriterioLike & Trim(Apici(Me.txtCercaXRagSociale.Text)) & "%'")
                        End If

                End Select

                ' With the box unchecked, rows whose bitDisabilita equals 'True' are excluded,
                ' since VB turns the Boolean into the text "True" when concatenating. Checked adds
                ' no condition, so disabled contacts appear as well.
                If CheckMostraContattiDisabilitati.Checked = False Then
                    Dim bitDisalbita As Boolean = True
                    str.Append(" AND bitDisabilita <> '" & bitDisalbita & "' ")
                End If

                ' Customers and suppliers are chosen by their flag columns, agents by the
                ' TipoContatto column, and 0 applies no type restriction. Any other type compares
                ' TipoContatto with the number itself. Every variant keeps only IDs above 0 and
                ' sorts by name.
                Select Case intIDTipoContatto
                    Case TipoContatto_Cliente : strSQL = "SELECT IDAnagrafica, DescrizioneNominativo, Piva, CodiceFiscale, Cellulare, Telefono FROM ANAGRAFICA WHERE IDAnagrafica > '0' " & _
                            " AND bitCliente = '" & bitCliente & "' " & str.ToString.Substring(0) & " ORDER BY DescrizioneNominativo"

                    Case TipoContatto_Fornitore : strSQL = "SELECT IDAnagrafica, DescrizioneNominativo, Piva, CodiceFiscale, Cellulare, Telefono FROM ANAGRAFICA WHERE IDAnagrafica > '0' " & _
                            " AND bitFornitore = '" & bitFornitore & "' " & str.ToString.Substring(0) & " ORDER BY DescrizioneNominativo"

                    Case TipoContatto_Agente : strSQL = "SELECT IDAnagrafica, DescrizioneNominativo, Piva, CodiceFiscale, Cellulare, Telefono FROM ANAGRAFICA WHERE IDAnagrafica > '0'" & _
                            " AND TipoContatto = '" & TipoContatto_Agente & "' " & str.ToString.Substring(0) & " ORDER BY DescrizioneNominativo"

                    Case 0 : strSQL = "SELECT IDAnagrafica, DescrizioneNominativo, Piva, CodiceFiscale, Cellulare, Telefono FROM ANAGRAFICA WHERE IDAnagrafica > '0' " & str.ToString.Substring(0) & " ORDER BY DescrizioneNominativo"

                    Case Else : strSQL = "SELECT IDAnagrafica, DescrizioneNominativo, Piva, CodiceFiscale, Cellulare, Telefono FROM ANAGRAFICA WHERE IDAnagrafica > '0' " & _
                            " AND TipoContatto = '" & intIDTipoContatto & "' " & str.ToString.Substring(0) & " ORDER BY DescrizioneNominativo"

                End Select

                ' The DataSet returned by the query call replaces the empty one just created, and
                ' the table name "ANAGRAFICA" must match the DataMember set below.
                ds = New DataSet()
                ds = cl._DataSet(strSQL, "ANAGRAFICA")

                ' Column generation is turned off before binding so the grid keeps its designed
                ' columns, including the names Visualizza and the option handlers toggle.
                Me.dgElencoNominativi.AutoGenerateColumns = False
                Me.dgElencoNominativi.DataSource = ds
                Me.dgElencoNominativi.DataMember = "ANAGRAFICA"

                ' Keeps a reference to the bound data, whichever of the two tables it came from.
                DSElencoAnagrafica = ds

            Else

                ' In destination mode only SocietàCL2 is searched. strTipoFiltro, the disabled
                ' checkbox and the contact type do not apply here.
                If Trim(txtCercaXRagSociale.Text) <> String.Empty Then
                    str.Append(" AND SocietàCL2 LIKE '" & strCriterioLike & Trim(Apici(Me.txtCercaXRagSociale.Text)) & "%'")
                End If

                strSQL = "SELECT IDAnagrafica, SocietàCL2 FROM DestinazioneMerce WHERE IDAnagrafica > '0' " & str.ToString.Substring(0) & " ORDER BY SocietàCL2 "

                ' Bound to dgDestinazione with DataMember "DestinazioneMerce", matching the table
                ' name given to the query call.
                Dim ds2 As New DataSet
                ds2 = cl._DataSet(strSQL, "DestinazioneMerce")

                Me.dgDestinazione.AutoGenerateColumns = False
                Me.dgDestinazione.DataSource = ds2
                Me.dgDestinazione.DataMember = "DestinazioneMerce"

                DSElencoAnagrafica = ds2
            End If


        Catch ex As Exception
            ' A failure during building or loading is shown as a message. The grid keeps its
            ' previous data and the caller of Filtra continues normally.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Private Sub dgElencoNominativi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgElencoNominativi.KeyDown, dgDestinazione.KeyDown
        ' Enter in either grid confirms the current row, the same as a double-click or the confirm
        ' button.
        If e.KeyCode = Keys.Enter Then Call SelezionaVoce()

    End Sub

    ''' <summary>
    ''' When the box is emptied, the matching caller's search field is cleared for the listed type
    ''' and owner pairs. Owner must be set, because And evaluates Owner.Name even when the contact
    ''' type does not match. The grid is then refiltered for every change, so an empty box lists
    ''' every row.
    ''' </summary>
    Private Sub txtCercaXRagSociale_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCercaXRagSociale.TextChanged
        If Len2(Me.txtCercaXRagSociale.Text) = 0& Then
            If intIDTipoContatto = TipoContatto_Cliente And Owner.Name = "VBTouch_Screen" Then
                CType(Owner, VBTouch_Screen).txtCliente.Text = Nothing

            ElseIf intIDTipoContatto = TipoContatto_Cliente And Owner.Name = "FrmAnagrafiche" Then
                CType(Owner, FrmAnagrafiche).txtRicerca.Text = Nothing

            ElseIf intIDTipoContatto = TipoContatto_Fornitore And Owner.Name = "FrmAnagrafiche" Then
                CType(Owner, FrmAnagrafiche).txtRicerca.Text = Nothing

            ElseIf intIDTipoContatto = TipoContatto_Agente And Owner.Name = "Form_Agenti" Then
                CType(Owner, Form_Agenti).txtRicerca.Text = Nothing

            ElseIf intIDTipoContatto = TipoContatto_Vettore Then
            End If
        End If

        Call Filtra()

    End Sub

    Private Sub txtCercaXRagSociale_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCercaXRagSociale.KeyDown
        ' Down moves focus into the contact grid and copies the trimmed search text to the
        ' caller's own search box for the listed owners, keeping both in step.
        If e.KeyCode = Keys.Down Then
            Me.dgElencoNominativi.Focus()
            If intIDTipoContatto = TipoContatto_Cliente And Owner.Name = "FrmAnagrafiche" Then
                CType(Owner, FrmAnagrafiche).txtRicerca.Text = Trim(Me.txtCercaXRagSociale.Text)

            ElseIf intIDTipoContatto = TipoContatto_Fornitore And Owner.Name = "FrmAnagrafiche" Then
                CType(Owner, FrmAnagrafiche).txtRicerca.Text = Trim(Me.txtCercaXRagSociale.Text)

            ElseIf intIDTipoContatto = TipoContatto_Agente And Owner.Name = "Form_Agenti" Then
                CType(Owner, Form_Agenti).txtRicerca.Text = Trim(Me.txtCercaXRagSociale.Text)

            ElseIf intIDTipoContatto = TipoContatto_Vettore Then
            End If

        ElseIf e.KeyCode = Keys.Enter Then
            ' Enter confirms the current grid row without leaving the search box first.
            Call SelezionaVoce()

        ElseIf e.KeyCode = Keys.Escape Then
            ' Escape closes through ChiudiForm, so focus goes back to the caller's search box
            ' where applicable.
            Call ChiudiForm()
        End If

        ' Runs for every key press, including ones that leave the text unchanged, in addition to
        ' the TextChanged refilter.
        Call Filtra()

    End Sub

    ''' <summary>
    ''' Closes without a selection. For the contact register and agent register it first returns
    ''' focus to their search box. FormClosed then resets intElementoSel to 0 unless a selection was
    ''' already flagged.
    ''' </summary>
    Public Sub ChiudiForm()
        If intIDTipoContatto = TipoContatto_Cliente And Owner.Name = "FrmAnagrafiche" Then
            CType(Owner, FrmAnagrafiche).txtRicerca.Focus()

        ElseIf intIDTipoContatto = TipoContatto_Fornitore And Owner.Name = "FrmAnagrafiche" Then
            CType(Owner, FrmAnagrafiche).txtRicerca.Focus()

        ElseIf intIDTipoContatto = TipoContatto_Agente And Owner.Name = "Form_Agenti" Then
            CType(Owner, Form_Agenti).txtRicerca.Focus()

        ElseIf intIDTipoContatto = TipoContatto_Vettore Then

        End If

        Me.Close()

    End Sub

    Private Sub CheckMostraContattiDisabilitati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckMostraContattiDisabilitati.Click
        Dim bitStato As Boolean

        ' The wait cursor covers saving and requerying. Filtra catches its own exceptions, so the
        ' line restoring the default cursor is still reached.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        If Me.CheckMostraContattiDisabilitati.Checked Then
            bitStato = True
        Else
            bitStato = False
        End If

        ' Persists the checkbox under this form's name; Visualizza restores it through
        ' _VisStatoCheckBox on the next opening.
        Call _Agg_StatoCheckBox("CheckMostraContattiDisabilitati", Me.Name, bitStato)

        Call Filtra()

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' One handler for all five field options. It sets strTipoFiltro and column visibility the same
    ''' way Visualizza does, then refilters. A sender that is not a RadioButton gives Nothing
    ''' through ?., so no case matches, but Filtra still runs.
    ''' </summary>
    Private Sub opzFiltraRagSociale_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles opzFiltraRagSociale.Click, opzFiltraPiva.Click, opzFiltraCodFisc.Click, opzFiltraCellulare.Click, opzFiltraPerTelefono.Click
        Select Case TryCast(sender, RadioButton)?.Name
            Case "opzFiltraRagSociale"
                strTipoFiltro = "Rag Sociale"
                Me.dgElencoNominativi.Columns("Piva").Visible = False
                Me.dgElencoNominativi.Columns("CodiceFiscale").Visible = False
                Me.dgElencoNominativi.Columns("Cellulare").Visible = False
                Me.dgElencoNominativi.Columns("Telefono").Visible = False

            Case "opzFiltraPiva"
                strTipoFiltro = "Partita IVA"
                Me.dgElencoNominativi.Columns("Piva").Visible = True
                Me.dgElencoNominativi.Columns("CodiceFiscale").Visible = False
                Me.dgElencoNominativi.Columns("Cellulare").Visible = False
                Me.dgElencoNominativi.Columns("Telefono").Visible = False

            Case "opzFiltraCodFisc"
                strTipoFiltro = "Codice Fiscale"
                Me.dgElencoNominativi.Columns("CodiceFiscale").Visible = True
                Me.dgElencoNominativi.Columns("Piva").Visible = False
                Me.dgElencoNominativi.Columns("Cellulare").Visible = False
                Me.dgElencoNominativi.Columns("Telefono").Visible = False

            Case "opzFiltraCellulare"
                strTipoFiltro = "Cellulare"
                Me.dgElencoNominativi.Columns("Cellulare").Visible = True
                Me.dgElencoNominativi.Columns("CodiceFiscale").Visible = False
                Me.dgElencoNominativi.Columns("Piva").Visible = False
                Me.dgElencoNominativi.Columns("Telefono").Visible = False

            Case "opzFiltraPerTelefono"
                strTipoFiltro = "Telefono"
                Me.dgElencoNominativi.Columns("Telefono").Visible = True
                Me.dgElencoNominativi.Columns("Cellulare").Visible = False
                Me.dgElencoNominativi.Columns("CodiceFiscale").Visible = False
                Me.dgElencoNominativi.Columns("Piva").Visible = False

        End Select
        ' Requeries with the new field so the grid matches the current text at once, then gives
        ' the search box focus back.
        Call Filtra()
        Me.txtCercaXRagSociale.Focus()
    End Sub

    Private Sub btnCLienteGenerico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCLienteGenerico.Click
        ' Clears the selection and asks the touch-screen caller to switch to the generic customer.
        ' Owner must be VBTouch_Screen or the cast throws. VoceSelezionata is not set, so
        ' FormClosed also leaves intElementoSel at 0.
        intElementoSel = 0
        CType(Owner, VBTouch_Screen).ImpostaXClienteGenerico()
        Me.Close()
    End Sub

    Private Sub btnChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChiudi.Click
        ' For the touch-screen caller, focus goes back to the barcode box; other callers get no
        ' focus change. In every case FormClosed resets intElementoSel, since nothing was
        ' confirmed.
        Select Case FormAttivo.Name
            Case "VBTouch_Screen" : CType(Owner, VBTouch_Screen).txtBarcode.Focus()

        End Select
        Me.Close()
    End Sub

    Private Sub btnConferma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConferma.Click
        ' Same path as a double-click or Enter, so the caller's number checks still apply and may
        ' keep the dialog open.
        Call SelezionaVoce()

    End Sub
End Class
