Public Class frmImpostaPulsSchede
    Private Sub frmImpostaPulsSchede_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()

        'carica la config delle dimensioni dei pulsanti pannello
        Dim Altezza As Integer

        Altezza = _AltezzaPulsantiSchedePannello()

        txtItemSize.Text = CStr(Altezza)

    End Sub

    Private Sub txtItemSize_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtItemSize.KeyPress
        ' Only digit keys and backspace (character code 8) reach the box, so typing "a" is
        ' swallowed while "7" or a deletion goes through.
        If Not IsNumeric(e.KeyChar) And Not Asc(e.KeyChar) = 8 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtItemSize_GotFocus(sender As Object, e As EventArgs) Handles txtItemSize.GotFocus
        YellowColor(txtItemSize)
    End Sub

    Private Sub txtItemSize_LostFocus(sender As Object, e As EventArgs) Handles txtItemSize.LostFocus
        WhiteColor(txtItemSize)
    End Sub

    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        Dim Altezza As Integer
        ' Empty text or a number too large for Integer, such as "99999999999", fails the parse, so
        ' nothing is saved and the dialog stays open.
        If Not Integer.TryParse(txtItemSize.Text, Altezza) Then Exit Sub
        _AggAltezzaPulsantiSchedePannello(Altezza)

        ' The dialog must be shown with the catalogue window as its Owner, since the cast fails
        ' otherwise; the tab width stays fixed at 65 and only the saved height changes.
        DirectCast(Me.Owner, Form_Articoli).TabPanello.ItemSize = New Size(65, Altezza)
        DirectCast(Me.Owner, Form_Articoli).Refresh()

        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        If MessageBox.Show("Verranno ripristinate le dimensioni predefinite" & vbNewLine & " Confermare?", "Conferma scelta", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
            ' Only after OK is the default height of 18 saved and applied the same way as a
            ' confirmed value; Cancel leaves everything unchanged and the dialog open.
            _AggAltezzaPulsantiSchedePannello(18)

            DirectCast(Me.Owner, Form_Articoli).TabPanello.ItemSize = New Size(65, 18)
            DirectCast(Me.Owner, Form_Articoli).Refresh()

            Me.Close()
        End If
    End Sub
End Class
