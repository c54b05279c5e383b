Option Explicit On
Imports System.Management

Partial Public Class Carico
    Inherits System.Windows.Forms.Form

    'ID del Magazzino selezionato


    ''' <summary>
    ''' Opens DlgColori modally for the selected size, then reads intElementoSel: zero keeps
    ''' whatever colour text was already typed, any other value is used as an IDColore to look up
    ''' its description.
    ''' </summary>
    Private Sub btnColori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColori.Click
        Try
            Dim strColore As String ' valorizzato nella QUERY
            Dim dtsColore As DataSet
            ' Reset before the dialog so that closing it without a choice leaves zero and the
            ' typed text is kept.
            intElementoSel = 0

            Dim Dialog As New DlgColori
            Dialog._intIDTaglia = intIDTaglia

            Dialog.Text = My.Application.Info.Title & " - Elenco Colori"
            Dialog.btnOK.Visible = True
            Dialog.ShowDialog()
            Dialog.Dispose()

            strColore = Trim(cmbColori.Text.ToString)

            ' Nothing for an Integer is 0, so both tests check for zero.
            If intElementoSel = 0 = True _
                Or intElementoSel = Nothing = True Then

                If Len2(strColore) = 0 Then
                    cmbColori.Text = Nothing
                Else
                    cmbColori.Text = strColore
                End If
            Else
                ' If the query returns several rows, the loop keeps the last description; if it
                ' returns none, strColore still holds the trimmed typed text.
                dtsColore = SQL_DSTabColori("WHERE IDColore = '" & intElementoSel & "'", Nothing)
                For ind As Integer = 0 To dtsColore.Tables(0).Rows.Count - 1
                    strColore = dtsColore.Tables(0).Rows(ind)("DescrizioneColore").ToString
                Next
                cmbColori.Text = strColore
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Application.Info.Title)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the single TabTaglie row for the size ID and appends each non-empty size label to
    ''' cmbTaglie. It skips the first two columns and the Visibile column. For example, a row with
    ''' columns IDTaglia, name, "S", "M", "", Visibile adds S and M. Items are added without
    ''' clearing the list, so a second call adds them again.
    ''' </summary>
    Sub POpolaTaglieDisponibili(ByVal _intIDTaglia As Integer)
        Dim _dtsTaglie As DataSet
        Dim strTaglia As String

        _dtsTaglie = MosSQL_tabelle.SQL_DSTabTaglie("WHERE IDTaglia ='" & _intIDTaglia & "'", Nothing)

        ' With no row for the ID, the combo is left unchanged.
        If _dtsTaglie.Tables("TabTaglie").Rows.Count = 0 Then
            Exit Sub
        End If
        For Each Col As DataColumn In _dtsTaglie.Tables("TabTaglie").Columns
            If Col.Ordinal > 1 Then
                If Col.ColumnName = "Visibile" Then
                Else
                    If _dtsTaglie.Tables(0).Rows(0)(Col.ColumnName).ToString Is DBNull.Value = True Then
                    Else
                        ' DBNull.ToString gives an empty string, so null size columns are skipped
                        ' here along with blank ones.
                        If Len2(_dtsTaglie.Tables(0).Rows(0)(Col.ColumnName).ToString) = 0 Then
                        Else
                            strTaglia = _dtsTaglie.Tables(0).Rows(0)(Col.ColumnName).ToString
                            cmbTaglie.Items.Add(strTaglia)
                        End If
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Binds cmbColori to the stock of each colour for the item in txtIDArticolo and the given
    ''' size. Stock is SUM(Caricato - Scaricato) over type 4 movements, shown as Colore with
    ''' IDColore as value.
    ''' </summary>
    Sub popolaColori(ByVal _intIDTaglia As Integer)
        Dim strSQL As String
        Dim strSQL_M As String
        Dim dsQuery As DataSet

        ' Convert.ToInt32 throws on non-numeric text, and nothing here catches it, so the caller
        ' gets the exception.
        intIDArticolo = Convert.ToInt32(txtIDArticolo.Text)

        ' A warehouse value of 0 means all warehouses.
        intIDMagazzino = CInt(cmbMagazzino.SelectedValue)

        Dim sb As New System.Text.StringBuilder
        ' IDMagazzino is added to SELECT and GROUP BY so HAVING can filter on it. For warehouse 3
        ' the extra text is " AND (IDMagazzino = 3) ".
        If intIDMagazzino <> 0 Then
            sb.Append(String.Format(" AND (IDMagazzino = {0}) ", intIDMagazzino))
            strSQL_M = sb.ToString.Substring(0)

            ' Example: movements of Caricato 10, Scaricato 4 and Caricato 2 for one colour of item
            ' 12, size 5, warehouse 3 give Giacenza 8.
            strSQL = "SELECT IDArticolo, SUM(Caricato - Scaricato) AS Giacenza, " & _
                     " Colore, IDTaglia, IDColore, IDMagazzino " & _
                     "FROM MovimentazioneArticoli " & _
                     "GROUP BY IDArticolo, Descrizione, Colore, IDTaglia, IDColore, IDTipologiaArticolo, IDMagazzino " & _
                     String.Format("HAVING (IDTipologiaArticolo = 4) AND (IDArticolo = {0}) AND (IDTaglia = {1}) ", intIDArticolo, _intIDTaglia) & strSQL_M & _
                     " ORDER BY Colore "
        Else
            ' strSQL_M is never assigned on this path and adds no text, so each colour's stock is
            ' summed across all warehouses.
            strSQL = "SELECT IDArticolo, SUM(Caricato - Scaricato) AS Giacenza, " & _
                     " Colore, IDTaglia, IDColore " & _
                     "FROM MovimentazioneArticoli " & _
                     "GROUP BY IDArticolo, Descrizione, Colore, IDTaglia, IDColore, IDTipologiaArticolo " & _
                     String.Format("HAVING (IDTipologiaArticolo = 4) AND (IDArticolo = {0}) AND (IDTaglia = {1}) ", intIDArticolo, _intIDTaglia) & strSQL_M & _
                     " ORDER BY Colore "
        End If

        ' _colBack is refreshed only while the backup flag is on, and is read only in that case.
        If _Serv_Backup_Active = True Then
            _colBack = cl.sqlScalar_bit(String.Format("SELECT colBACK FROM ARTICOLI WHERE IDArticolo = {0}", intIDArticolo))
        End If
        ' The clUSB connection is used only when both the backup flag and the item's colBACK bit
        ' are true; otherwise cl is used.
        If _Serv_Backup_Active = False Then
            dsQuery = cl._DataSet(strSQL, "MovimentazioneArticoli")
        ElseIf _Serv_Backup_Active = True And _colBack = True Then
            dsQuery = clUSB._DataSet(strSQL, "MovimentazioneArticoli")
        Else
            dsQuery = cl._DataSet(strSQL, "MovimentazioneArticoli")
        End If

        cmbColori.DataSource = dsQuery.Tables("MovimentazioneArticoli")
        cmbColori.DisplayMember = "Colore"
        cmbColori.ValueMember = "IDColore"

    End Sub

    ''' <summary>
    ''' The yellow highlight on focus is undone by the LostFocus handler below.
    ''' </summary>
    Private Sub txtDescrArticolo_GotFocus(sender As Object, e As System.EventArgs) Handles _
        txtDescrArticolo.GotFocus
        YellowColor(CType(sender, TextBox))
    End Sub

    Private Sub txtDescrArticolo_LostFocus(sender As Object, e As System.EventArgs) Handles _
        txtDescrArticolo.LostFocus
        WhiteColor(CType(sender, TextBox))
    End Sub

    ''' <summary>
    ''' Same yellow-on-focus and white-on-leave pairing as the item description field.
    ''' </summary>
    Private Sub txtFornitore_GotFocus(sender As Object, e As System.EventArgs) Handles _
        txtFornitore.GotFocus
        YellowColor(CType(sender, TextBox))
    End Sub

    Private Sub txtFornitore_LostFocus(sender As Object, e As System.EventArgs) Handles _
        txtFornitore.LostFocus
        WhiteColor(CType(sender, TextBox))
    End Sub

    ''' <summary>
    ''' Keys.NumPad0 is 96, so subtracting 48 gives the digit character. For example, NumPad7 (103)
    ''' becomes 55, which is "7". Letter, digit and space key codes are turned into characters
    ''' directly, so letter keys give uppercase letters. Backspace clears the item instead of
    ''' searching.
    ''' </summary>
    Private Sub txtDescrArticolo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescrArticolo.KeyDown
        Dim strCarattere As String
        Select Case e.KeyCode
            Case Keys.NumPad0 To Keys.NumPad9
                strCarattere = Convert.ToChar(e.KeyCode - 48)
                VisualizzaFormDlgArticoli(strCarattere)
            Case Keys.Back
                txtDescrArticolo.Text = Nothing
                ' The Integer 0 is converted implicitly to the text "0", which popolaColori can
                ' still parse.
                txtIDArticolo.Text = 0
                PulisciCampi()
            Case Keys.A To Keys.Z, Keys.D0 To Keys.D9, Keys.Space
                strCarattere = Convert.ToChar(e.KeyCode)
                VisualizzaFormDlgArticoli(strCarattere)
        End Select
    End Sub

    ''' <summary>
    ''' Opens dlgArticoli over txtDescrArticolo, with the same width and 300 high, starting its
    ''' search with the typed character. The caret is placed after that character so typing
    ''' continues. Show is modeless, so this method returns while the dialog stays open with this
    ''' form as owner.
    ''' </summary>
    Sub VisualizzaFormDlgArticoli(ByVal strCarattere As String)
        Dim intLarghezzaCampoSelezionato As Integer
        Dim strRif_Y As String
        Dim strRif_X As String

        'recupero coord. X
        strRif_X = Recuperacoordinate_Oggetto(CType(txtDescrArticolo, Control), "X")
        'recupero coord. Y
        strRif_Y = Recuperacoordinate_Oggetto(CType(txtDescrArticolo, Control), "Y")
        intLarghezzaCampoSelezionato = txtDescrArticolo.Width

        Dim dialog As New dlgArticoli
        dialog.Owner = Me
        ' The coordinates come back as strings and are converted implicitly to Integer here.
        dialog.Location = New Point(strRif_X, strRif_Y)
        dialog.ClientSize = New Size(intLarghezzaCampoSelezionato, 300)
        dialog.txtCercaXDescr.Text = strCarattere
        dialog.txtCercaXDescr.SelectionStart = dialog.txtCercaXDescr.Text.Length
        dialog.Visualizza(Me, 0, 1, "", "Descrizione")
        dialog.Show()
    End Sub

    ''' <summary>
    ''' Works like VisualizzaFormDlgArticoli, but for txtFornitore, dlgAnagrafica and a search on
    ''' "Rag Sociale".
    ''' </summary>
    Sub VisualizzaFormDlgAnagrafica(ByVal strCarattere As String)
        Dim intLarghezzaCampoSelezionato As Integer
        Dim strRif_Y As String
        Dim strRif_X As String
        Dim intPosizioneCursore As Integer

        'recupero coord. X
        strRif_X = Recuperacoordinate_Oggetto(CType(txtFornitore, Control), "X")
        'recupero coord. Y
        strRif_Y = Recuperacoordinate_Oggetto(CType(txtFornitore, Control), "Y")
        intLarghezzaCampoSelezionato = txtFornitore.Width

        Dim dialog As New dlgAnagrafica
        intPosizioneCursore = 0
        dialog.Owner = Me
        dialog.Location = New Point(strRif_X, strRif_Y)
        dialog.ClientSize = New Size(intLarghezzaCampoSelezionato, 300)
        dialog.txtCercaXRagSociale.Text = strCarattere
        dialog.txtCercaXRagSociale.SelectionStart = dialog.txtCercaXRagSociale.Text.Length
        dialog.Visualizza(Me, intPosizioneCursore, 2, "Rag Sociale")
        dialog.Show()
    End Sub

    ''' <summary>
    ''' Search keys go to ApriDLgRicerca. The Down arrow opens it with the field's text (Nothing
    ''' when empty); letter, digit and space keys pass their character, other keys open nothing.
    ''' </summary>
    Private Sub txtFornitore_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFornitore.KeyDown
        Dim strCarattere As String
        Select Case e.KeyCode
            Case Keys.Back
                txtFornitore.Text = Nothing
                ' Clearing the supplier text also resets its ID to "0".
                txtIDNominativo.Text = 0
            Case Keys.Down
                If Len2(txtFornitore.Text) = 0 Then
                    ApriDLgRicerca(Nothing)
                Else
                    ApriDLgRicerca(txtFornitore.Text)
                End If
            Case Else
                If e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9 Then
                    ApriDLgRicerca(Convert.ToChar(e.KeyCode - 48))
                ElseIf TastoDiRicerca(e.KeyCode) Then
                    strCarattere = Convert.ToChar(e.KeyCode)
                    ApriDLgRicerca(strCarattere)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Stores the option state each time the check box is clicked, keyed by the control name and
    ''' this form's name.
    ''' </summary>
    Private Sub opzAggiornaPrezzo_Click(sender As Object, e As System.EventArgs) Handles opzAggiornaPrezzo.Click
        Dim BoolStato As Boolean
        If opzAggiornaPrezzo.Checked = True Then
            BoolStato = True
        Else
            BoolStato = False
        End If
        _Agg_StatoCheckBox("opzAggiornaPrezzo", Me.Name, BoolStato)
    End Sub

End Class
