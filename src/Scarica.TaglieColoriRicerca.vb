Imports System.Text
Imports System.Data.SqlClient


Partial Public Class Scarica
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Opens the article lookup with an empty search box, then gives focus back to the description
    ''' box.
    ''' </summary>
    Private Sub btnApriDlgArticolo_Click(sender As Object, e As EventArgs) Handles btnApriDlgArticolo.Click
        VisualizzaFormDlgArticoli(Nothing)

        Me.txtDescrArticolo.Focus()

    End Sub
    ''' <summary>
    ''' Moving this form closes an open anagrafica or article lookup, since the article lookup is
    ''' placed at screen coordinates taken from a text box here. Only the first one found is closed
    ''' on each move event.
    ''' </summary>
    Private Sub Carico_Move(sender As Object, e As EventArgs) Handles Me.Move
        If VerificaFormAperto("dlgAnagrafica") Then
            ChiusuraForm_PerNome("dlgAnagrafica")
        ElseIf VerificaFormAperto("dlgArticoli") Then
            ChiusuraForm_PerNome("dlgArticoli")
        End If
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Call PulisciCampi()

    End Sub


    ''' <summary>
    ''' The shared selection is reset to 0 before the colour dialog opens, so a 0 afterwards means
    ''' no colour was picked and the trimmed text typed in the combo is kept. The dialog receives
    ''' the selected size ID.
    ''' </summary>
    Private Sub btnColori_Click(sender As Object, e As EventArgs) Handles btnColori.Click
        Try
            intElementoSel = 0

            With New DlgColori
                ._intIDTaglia = intIDTaglia
                .Text = My.Application.Info.Title & " - Elenco Colori"
                .btnOK.Visible = True
                .ShowDialog()
                .Dispose()
            End With

            ' Read after the dialog has closed, so it holds whatever the user left in the combo.
            Dim strColoreTemp As String = Trim(cmbColori.Text)

            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strColoreTemp) = 0 Then
                    cmbColori.Text = Nothing   'ProgrammaScarica
                Else
                    cmbColori.Text = strColoreTemp 'ProgrammaScarica
                End If
            Else
                ' Looks the picked ID up in the colour table. If several rows come back, the last
                ' description wins; if none does, the trimmed combo text stays.
                Dim dsColor As DataSet = SQL_DSTabColori("WHERE IDColore = '" & intElementoSel & "'", Nothing)
                Dim j As Integer
                For j = 0 To dsColor.Tables(0).Rows.Count - 1
                    strColoreTemp = dsColor.Tables(0).Rows(j)("DescrizioneColore").ToString
                Next
                cmbColori.Text = strColoreTemp  'ProgrammaScarica
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Application.Info.Title)
        End Try
    End Sub


    ''' <summary>
    ''' Adds to cmbTaglie the non-blank values of the first row found for the size ID. It takes
    ''' every column after the second one except Visibile, so the column order of TabTaglie decides
    ''' the item order. For example, a row whose later columns hold "S", "M" and an empty value adds
    ''' S and M. Items are appended without clearing the list, so repeated calls add to what is
    ''' there.
    ''' </summary>
    Public Sub POpolaTaglieDisponibili(_intIDTaglia As Integer)
        Dim strTempTaglia As String
        Dim ds As DataSet = SQL_DSTabTaglie("WHERE IDTaglia ='" & _intIDTaglia & "'", Nothing)
        If ds.Tables("TabTaglie").Rows.Count = 0 Then
            'nessun valore
        Else
            'valore 1 o più
            For Each dcol As DataColumn In ds.Tables("TabTaglie").Columns
                If dcol.Ordinal > 1 Then
                    If dcol.ColumnName = "Visibile" Then
                    Else
                        If Not ds.Tables(0).Rows(0)(dcol.ColumnName).ToString Is DBNull.Value Then
                            If Len2(ds.Tables(0).Rows(0)(dcol.ColumnName).ToString) = 0 Then

                            Else
                                strTempTaglia = ds.Tables(0).Rows(0)(dcol.ColumnName).ToString
                                cmbTaglie.Items.Add(strTempTaglia)
                            End If
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Binds cmbColori to one row per colour that has movements of the current type-4 article in
    ''' the given size, with Giacenza computed as SUM(Caricato - Scaricato) for each group.
    ''' Convert.ToInt32 throws if the article ID box does not hold a number.
    ''' </summary>
    Public Sub popolaColori(_intIDTaglia As Integer) 'aggiornatoTo NuovoMagazzino20220209
        intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)
        intIDMagazzino = cmbMagazzino.SelectedValue
        Dim strSQL As String
        Dim strWhere As New StringBuilder

        ' Warehouse 3, for example, adds AND (IDMagazzino = '3') to the HAVING clause. That filter
        ' is valid there only because IDMagazzino is also in the GROUP BY.
        If intIDMagazzino <> 0 Then
            strWhere.Append(" AND (IDMagazzino = '" & intIDMagazzino & "') ")
            strSQL = "SELECT IDArticolo, SUM(Caricato - Scaricato) AS Giacenza,  Colore, IDTaglia, IDColore, IDMagazzino FROM MovimentazioneArticoli GROUP BY IDArticolo, Descrizione, Colore, IDTaglia, IDColore, IDTipologiaArticolo, IDMagazzino HAVING (IDTipologiaArticolo = '4') AND (IDArticolo = '" & intIDArticolo & "') AND (IDTaglia = '" & _intIDTaglia & "') " & strWhere.ToString.Substring(0) & " ORDER BY Colore "
        Else
            ' Warehouse 0 means all warehouses. IDMagazzino is left out of both the select list
            ' and the grouping, so stock is summed across warehouses.
            strSQL = "SELECT IDArticolo, SUM(Caricato - Scaricato) AS Giacenza,  Colore, IDTaglia, IDColore FROM MovimentazioneArticoli GROUP BY IDArticolo, Descrizione, Colore, IDTaglia, IDColore, IDTipologiaArticolo HAVING (IDTipologiaArticolo = '4') AND (IDArticolo = '" & intIDArticolo & "') AND (IDTaglia = '" & _intIDTaglia & "') " & strWhere.ToString.Substring(0) & " ORDER BY Colore "
        End If


        ' Source choice: with backup off the query runs on cl; with backup on and the article's
        ' colBACK true it runs on clUSB; otherwise it runs on cl.
        If _Serv_Backup_Active = True Then
            _colBack = cl.sqlScalar_bit("SELECT colBACK FROM ARTICOLI where IDArticolo ='" & intIDArticolo & "'")
        End If
        Dim dsColori As DataSet

        If _Serv_Backup_Active = False Then
            dsColori = cl._DataSet(strSQL, "MovimentazioneArticoli")
        Else
            If _Serv_Backup_Active = True And _colBack = True Then
                dsColori = clUSB._DataSet(strSQL, "MovimentazioneArticoli")
            Else
                dsColori = cl._DataSet(strSQL, "MovimentazioneArticoli")
            End If
        End If
        ' The list shows the colour name, while SelectedValue yields IDColore.
        cmbColori.DataSource = dsColori.Tables("MovimentazioneArticoli")
        cmbColori.DisplayMember = "Colore"
        cmbColori.ValueMember = "IDColore"
    End Sub


    Private Sub txtDescrArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtDescrArticolo.GotFocus
        Call YellowColor(sender)
    End Sub

    Private Sub txtDescrArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtDescrArticolo.LostFocus
        Call WhiteColor(sender)
    End Sub

    Private Sub txtDescrArticolo_TextChanged(sender As Object, e As EventArgs) Handles txtDescrArticolo.TextChanged
    End Sub

    Private Sub txtFornitore_GotFocus(sender As Object, e As EventArgs) Handles txtFornitore.GotFocus
        Call YellowColor(sender)
    End Sub

    Private Sub txtFornitore_LostFocus(sender As Object, e As EventArgs) Handles txtFornitore.LostFocus
        Call WhiteColor(sender)
    End Sub
    ''' <summary>
    ''' Backspace clears the article and the whole form. Numeric keypad codes 96–105 are shifted
    ''' down by &amp;H30 to the digit characters, so NumPad5 (101) becomes 53, which is '5'. Letter,
    ''' digit and space keys are passed as their character to seed the lookup search.
    ''' </summary>
    Private Sub txtDescrArticolo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDescrArticolo.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtDescrArticolo.Text = Nothing
                txtIDArticolo.Text = 0
                PulisciCampi()
            Case 96 To 105
                VisualizzaFormDlgArticoli(Convert.ToChar(e.KeyCode - &H30))
            Case Keys.A To Keys.Z, Keys.D0 To Keys.D9, Keys.Space
                VisualizzaFormDlgArticoli(Convert.ToChar(e.KeyCode))
        End Select
    End Sub

    ''' <summary>
    ''' Opens dlgArticoli without blocking and owned by this form, placed at the description box's
    ''' coordinates and as wide as that box. The search box starts with the given character and the
    ''' caret at its end, so typing carries on after it.
    ''' </summary>
    Sub VisualizzaFormDlgArticoli(strCarattere As String)
        Dim strX As String = Recuperacoordinate_Oggetto(txtDescrArticolo, "X")
        Dim strY As String = Recuperacoordinate_Oggetto(txtDescrArticolo, "Y")
        Dim width As Integer = txtDescrArticolo.Width

        Dim dlg As New dlgArticoli
        dlg.Owner = Me
        dlg.Location = New Point(strX, strY)
        dlg.ClientSize = New Size(width, 300)
        dlg.txtCercaXDescr.Text = strCarattere
        dlg.txtCercaXDescr.SelectionStart = dlg.txtCercaXDescr.Text.Length
        dlg.Visualizza(Me, 0, 1, "", "Descrizione")
        dlg.Show()

    End Sub

    ''' <summary>
    ''' Backspace clears the name and its ID. Down arrow opens the search with the box's text (none
    ''' when empty); letter, digit and space keys pass their character to ApriDLgRicerca, other
    ''' keys open nothing.
    ''' </summary>
    Private Sub txtNominativo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNominativo.KeyDown
        Select Case e.KeyCode
            Case Keys.Back
                txtNominativo.Text = Nothing
                txtIDNominativo.Text = 0
            Case Keys.Down
                If (Len2(txtNominativo.Text) = 0) Then    'ProgrammaSCarica ListFornitori
                    ApriDLgRicerca(Nothing)                'ProgrammaSCarica ListFornitori
                Else
                    ApriDLgRicerca(txtNominativo.Text)
                End If
            Case Else
                If e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9 Then
                    ApriDLgRicerca(Convert.ToChar(e.KeyCode - 48))
                ElseIf TastoDiRicerca(e.KeyCode) Then
                    ApriDLgRicerca(Convert.ToChar(e.KeyCode))
                End If
        End Select
    End Sub


End Class
