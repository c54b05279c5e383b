Imports VB = Microsoft.VisualBasic

Partial Public Class Form_Articoli
    Inherits System.Windows.Forms.Form

    Friend WithEvents cmbSottoCat As ComboBox

#Region "Variabili MODIFICA DATI"
    ''' <summary>
    ''' Id of the article currently loaded, 0 when none is loaded. It is set when an article is
    ''' picked from the list and reset when the form closes. The category events read it to decide
    ''' whether to restore the saved subcategory.
    ''' </summary>
    Private intIDArticolo As Integer

    'WIZARD REG
    Public AttivaFiltroInCmb As Integer
#End Region

    ''''''cmb Categoria
    Private Sub btnViewCat_Click(sender As Object, e As EventArgs) Handles btnViewCat.Click
        ' The category list form is opened with intElementoSel reset to 0, so a nonzero value
        ' afterwards means a category was picked there. When nothing was picked, the text typed
        ' before opening is put back instead.
        Try
            Dim strCat As String
            intElementoSel = 0
            AperturaForm.visCategoria()

            ' The text is captured before PopolaCategorie reloads the list, so that it can be
            ' restored after the reload.
            strCat = cmbCat.Text
            PopolaCategorie()

            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strCat) = 0 Then
                    cmbCat.Text = Nothing
                Else
                    cmbCat.Text = strCat
                End If
            Else
                ' Selecting by id lines the box up with the category just picked, even if that
                ' category is new in the reloaded list.
                cmbCat.SelectedValue = intElementoSel
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Both a committed list choice and any text change, including text set by code, lead to the
    ''' same subcategory refresh.
    ''' </summary>
    Private Sub cmbCat_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cmbCat.SelectionChangeCommitted
        EventiSelectCategoria()
    End Sub

    Private Sub cmbCat_TextChanged(sender As Object, e As EventArgs) Handles cmbCat.TextChanged
        EventiSelectCategoria()
    End Sub
    ''' <summary>
    ''' Refills cmbSottoCat for the category now in cmbCat. When the loaded article keeps its stored
    ''' category, its stored subcategory is selected again.
    ''' </summary>
    Private Sub EventiSelectCategoria()
        Try
            ' While AttivaFiltroInCmb is 0, category changes leave the subcategory list untouched.
            If AttivaFiltroInCmb = 0 Then Exit Sub
            Dim strCat As Integer
            Dim IDCateg As Integer
            ' An empty category box counts as category 0, so the subcategory list is filled for
            ' category 0.
            If Len2(cmbCat.Text) = 0 Then
                strCat = 0
            Else
                 strCat = ValoreSelezionatoComboInteger(cmbCat, 0)
            End If

            ' With no article loaded, only the refill is needed; there is no stored subcategory to
            ' restore.
            If intIDArticolo = 0 Then
                PopolaSottocategoria(strCat)
            Else
                ' Example: article 15 is stored with category 3 and subcategory 7. Choosing 3
                ' again refills the list and selects 7. Choosing 4 refills the list for 4 and
                ' selects nothing.
                IDCateg = cl._sqlScalar_int(String.Format("SELECT IDcategorie FROM ARTICOLI WHERE IDArticolo ={0}", intIDArticolo), Nothing)
                If strCat = IDCateg Then
                    Dim IDSottocateg As Integer = cl._sqlScalar_int(String.Format("SELECT IDSottocategoria FROM ARTICOLI WHERE IDArticolo ={0}", intIDArticolo), Nothing)
                    ' The refill must happen before SelectedValue is set, because the stored id
                    ' can only match an item in the refilled list.
                    PopolaSottocategoria(strCat)
                    If IDSottocateg <> 0 Then
                        cmbSottoCat.SelectedValue = IDSottocateg
                    Else
                        ' A stored subcategory of 0 means none, so the box is left blank.
                        cmbSottoCat.Text = Nothing
                    End If

                Else
                    PopolaSottocategoria(strCat)
                End If

            End If

        Catch ex As Exception

        End Try
    End Sub


    Private Sub txtDescrizione_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDescrizione.KeyPress


    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        ' Fields are highlighted with YellowColor on focus and reset with WhiteColor on leave, so
        ' the user can see which field is active.
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtNoteArticolo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNoteArticolo.KeyPress

    End Sub

    Private Sub txtNoteArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtNoteArticolo.GotFocus
        YellowColor(txtNoteArticolo)
    End Sub

    Private Sub txtNoteArticolo_Leave(sender As Object, e As EventArgs) Handles txtNoteArticolo.Leave
        WhiteColor(txtNoteArticolo)
    End Sub
    Private Sub cmbUM_GotFocus(sender As Object, e As EventArgs) Handles cmbUmDimensione.GotFocus, cmbUM.GotFocus
        YellowColor(CType(sender, Control))
    End Sub

    Private Sub cmbUM_Leave(sender As Object, e As EventArgs) Handles cmbUmDimensione.Leave, cmbUM.Leave
        WhiteColor(CType(sender, Control))
    End Sub
    ''' <summary>
    ''' Both unit lists are reloaded after the units form closes. Only cmbUmDimensione takes the new
    ''' pick; cmbUmPeso always gets back the text it had.
    ''' </summary>
    Private Sub btnViewUM_Click(sender As Object, e As EventArgs) Handles btnViewUM.Click
        Try
            Dim strUM As String
            Dim strUM2 As String
            intElementoSel = 0
            AperturaForm.visUM()
            strUM = cmbUmDimensione.Text
            strUM2 = cmbUmPeso.Text
            PopolacmbUM()
            PopolacmbUM2()
            cmbUmPeso.Text = strUM2
            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strUM) = 0 Then
                    cmbUmDimensione.Text = Nothing
                Else
                    cmbUmDimensione.Text = strUM
                End If
            Else
                cmbUmDimensione.SelectedValue = intElementoSel
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every typed character is replaced with the null character. Nothing typed is entered, so the
    ''' VAT code comes only from choosing in the list.
    ''' </summary>
    Private Sub cmbCodiceIVA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbCodiceIVA.KeyPress
        Dim ki As Short
        ki = Asc(e.KeyChar)
        ki = 0
        e.KeyChar = Chr(ki)

    End Sub

    Private Sub cmbCodiceIVA_GotFocus(sender As Object, e As EventArgs) Handles cmbCodiceIVA.GotFocus
        YellowColor(cmbCodiceIVA)
    End Sub

    Private Sub cmbCodiceIVA_Leave(sender As Object, e As EventArgs) Handles cmbCodiceIVA.Leave
        WhiteColor(cmbCodiceIVA)
    End Sub

    ''' <summary>
    ''' Only digits and Backspace (code 8) get through. For example, "5" is accepted, while "a" or
    ''' "-" is swallowed by setting Handled.
    ''' </summary>
    Private Sub txtQtàMinima_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtàMinima.KeyPress
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtQtàMinima_GotFocus(sender As Object, e As EventArgs) Handles txtQtàMinima.GotFocus
        YellowColor(txtQtàMinima)
    End Sub

    Private Sub txtQtàMinima_Leave(sender As Object, e As EventArgs) Handles txtQtàMinima.Leave
        WhiteColor(txtQtàMinima)
    End Sub
    ''' <summary>
    ''' Same digit-only rule as the minimum quantity field.
    ''' </summary>
    Private Sub txtQtàRiordino_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQtàRiordino.KeyPress
        If Not IsNumeric(e.KeyChar) And Asc(e.KeyChar) <> 8 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtQtàRiordino_GotFocus(sender As Object, e As EventArgs) Handles txtQtàRiordino.GotFocus
        YellowColor(txtQtàRiordino)
    End Sub

    Private Sub txtQtàRiordino_Leave(sender As Object, e As EventArgs) Handles txtQtàRiordino.Leave
        WhiteColor(txtQtàRiordino)
    End Sub
#Region "FOrnitori e Prezzi x Fornotire"
    ''' <summary>
    ''' Resetting the loaded id makes later category events treat the form as holding no article.
    ''' </summary>
    Private Sub Articoli_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        intIDArticolo = 0
    End Sub
    Public Sub verificaPrezzoForn()
    End Sub
#End Region

    Private Sub txtCodArticolo_GotFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.GotFocus
        YellowColor(txtCodArticolo)
    End Sub
    Private Sub txtCodArticolo_LostFocus(sender As Object, e As EventArgs) Handles txtCodArticolo.LostFocus
        Call WhiteColor(txtCodArticolo)
    End Sub
    Private Sub txtCodArtSostituito_GotFocus(sender As Object, e As EventArgs) Handles txtCodArtSostituito.GotFocus
        YellowColor(txtCodArtSostituito)
    End Sub
    Private Sub txtCodArtSostituito_LostFocus(sender As Object, e As EventArgs) Handles txtCodArtSostituito.LostFocus
        Call WhiteColor(txtCodArtSostituito)
    End Sub
    Private Sub txtCodFornitore_GotFocus(sender As Object, e As EventArgs) Handles txtCodFornitore.GotFocus
        YellowColor(txtCodFornitore)
    End Sub
    Private Sub txtCodFornitore_LostFocus(sender As Object, e As EventArgs) Handles txtCodFornitore.LostFocus
        Call WhiteColor(txtCodFornitore)
    End Sub

    ''' <summary>
    ''' Follows the same capture, reload and restore steps as the category button, then passes the
    ''' chosen supplier on to the cost grid filter.
    ''' </summary>
    Private Sub btnFornitori_Click(sender As Object, e As EventArgs) Handles btnFornitori.Click
        Try
            Dim strFornitori As String
            intElementoSel = 0

            strFornitori = Me.cmbFornitore.Text

            Call AperturaForm.visElencoNominativiPerDoc(Me, 0, 2)
            PopolacmbFornitore()

            If intElementoSel = 0 Or intElementoSel = 0 Then
                If Len2(strFornitori) = 0 Then
                    Me.cmbFornitore.Text = Nothing
                Else
                    Me.cmbFornitore.Text = strFornitori
                End If
            Else
                Me.cmbFornitore.SelectedValue = intElementoSel
            End If
            ' intElementoSel is written even when it is 0. With no pick, txtIDFornitore shows 0
            ' while the box keeps its restored text. FiltraIn_dgCostiFornitori runs after this id
            ' is written.
            txtIDFornitore.Text = intElementoSel
            Call FiltraIn_dgCostiFornitori()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub btnSelArticoli_Click(sender As Object, e As EventArgs) Handles btnSelArticoli.Click
        intElementoSel = 0
        ' If the article list is already open, this form closes instead of opening a second list.
        If VerificaFormAperto("ElencoArticoli") = True Then
            Me.Close()
            Exit Sub
        End If
        Call AperturaForm.visElencoArticoli(Me)

        'se il txt non è vuoto allora verificare che sia presente in tabella
        '   - se NO pulisco i campi

        If Len2(Me.txtIDArticolo.Text) <> 0 Then

            Dim intIDArt As Integer
            ' Requires txtIDArticolo to hold an integer, since Convert.ToInt32 throws on any other
            ' non-empty text.
            intIDArt = Convert.ToInt32(Me.txtIDArticolo.Text)

            ' The condition is passed as a fragment starting with AND. A count of 0 means the
            ' shown article is not in ARTICOLI, so the fields are cleared.
            Dim numRecord As Integer = ContaNumRecord_Articoli(" AND IDArticolo = " & intIDArt, False)

            If numRecord = 0 Then
                PulisciCampi()
            End If
        End If

        ' With no article picked, the form keeps whatever is on screen after the check above.
        If intElementoSel = 0 Or intElementoSel = 0 Then
            Exit Sub
        End If
        ' Clearing before loading stops values from the previous article staying in fields the new
        ' one leaves empty.
        PulisciCampi()
        intIDArticolo = intElementoSel
        PopolaTextBox(intIDArticolo)
        ' Loading a picked article always switches the form to the first tab.
        TabPanello.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Entry point for loading an article's fields by id. Any exception from _PopolaTextBox is
    ''' shown in a message box instead of being passed to the caller.
    ''' </summary>
    Public Sub PopolaTextBox(intIDArt As Integer)
        Try
            _PopolaTextBox(intIDArt)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Builds the attachment folder for an article from the path type. "Locale" and "NoCopia" give
    ''' the application folder, strCartellaArchivio, AllegatiArticoli and the id; for example,
    ''' C:\App with archive Dati and id 42 gives C:\App\Dati\AllegatiArticoli\42. "Personalizzato"
    ''' gives the trimmed custom path followed by the id. Any other type returns an empty string.
    ''' </summary>
    Public Function TextPathImage(intIDArt As Integer) As String
        Dim _sPath As String = ""
        Select Case _tipologiaPathArticoli()
            Case "Locale", "NoCopia"
                _sPath = My.Application.Info.DirectoryPath & "\" & strCartellaArchivio & "\AllegatiArticoli\" & intIDArt
            Case "Personalizzato"
                _sPath = Trim(_pathAllegatiArticoli()) & "\" & intIDArt
        End Select
        Return _sPath
    End Function

    Public Sub PopolacmbUM()
        Dim ds As DataSet = MosSQL_tabelle.SQL_DSTabellaUnitaMisura(Nothing)
        cmbUmDimensione.DataSource = ds.Tables("TabellaUnitaMisura")
        cmbUmDimensione.DisplayMember = "UM"
        cmbUmDimensione.ValueMember = "IDUnitaMisura"
    End Sub

    Public Sub PopolacmbUM2()
        Dim ds As DataSet = MosSQL_tabelle.SQL_DSTabellaUnitaMisura(Nothing)
        cmbUmPeso.DataSource = ds.Tables("TabellaUnitaMisura")
        cmbUmPeso.DisplayMember = "UM"
        cmbUmPeso.ValueMember = "IDUnitaMisura"
    End Sub

    Public Sub PopolaCmbTipoTaglie()
        Dim ds As DataSet = MosSQL_tabelle.SQL_DSTabTaglie(Nothing, "DescrizioneTaglia")
        cmbTipoDiTaglia.DataSource = ds.Tables("TabTaglie")
        cmbTipoDiTaglia.DisplayMember = "DescrizioneTaglia"
        cmbTipoDiTaglia.ValueMember = "IDTaglia"
    End Sub
End Class
