Public Class frmAssociaTipologie

    ''' <summary>
    ''' Fills box n from its matching getter, with text boxes 0 to 4 in the order stocked,
    ''' assembled, batches and expiry, serial number, sizes and colours. Each value is trimmed, so
    ''' surrounding spaces never reach the screen. The save handler must keep this same index order.
    ''' </summary>
    Private Sub frmAssociaTipologie_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        txtAssocia_0.Text = Trim(_Associazione_Artmagazzino())
        txtAssocia_1.Text = Trim(_Associazione_ArtAssemblato())
        txtAssocia_2.Text = Trim(_Associazione_LottiEScadenza())
        txtAssocia_3.Text = Trim(_Associazione_ArtConSeriale())
        txtAssocia_4.Text = Trim(_Associazione_ArtTaglieEColori())

    End Sub

    ''' <summary>
    ''' Each of the five boxes has its own GotFocus and LostFocus pair, which calls YellowColor when
    ''' the box gains focus and WhiteColor when it loses it.
    ''' </summary>
    Private Sub txtAssocia_0_GotFocus(sender As Object, e As EventArgs) Handles txtAssocia_0.GotFocus
        YellowColor(txtAssocia_0)
    End Sub

    Private Sub txtAssocia_0_LostFocus(sender As Object, e As EventArgs) Handles txtAssocia_0.LostFocus
        WhiteColor(txtAssocia_0)
    End Sub

    Private Sub txtAssocia_1_GotFocus(sender As Object, e As EventArgs) Handles txtAssocia_1.GotFocus
        YellowColor(txtAssocia_1)
    End Sub

    Private Sub txtAssocia_1_LostFocus(sender As Object, e As EventArgs) Handles txtAssocia_1.LostFocus
        WhiteColor(txtAssocia_1)
    End Sub

    Private Sub txtAssocia_2_GotFocus(sender As Object, e As EventArgs) Handles txtAssocia_2.GotFocus
        YellowColor(txtAssocia_2)
    End Sub

    Private Sub txtAssocia_2_LostFocus(sender As Object, e As EventArgs) Handles txtAssocia_2.LostFocus
        WhiteColor(txtAssocia_2)
    End Sub

    Private Sub txtAssocia_3_GotFocus(sender As Object, e As EventArgs) Handles txtAssocia_3.GotFocus
        YellowColor(txtAssocia_3)
    End Sub

    Private Sub txtAssocia_3_LostFocus(sender As Object, e As EventArgs) Handles txtAssocia_3.LostFocus
        WhiteColor(txtAssocia_3)
    End Sub

    Private Sub txtAssocia_4_GotFocus(sender As Object, e As EventArgs) Handles txtAssocia_4.GotFocus
        YellowColor(txtAssocia_4)
    End Sub

    Private Sub txtAssocia_4_LostFocus(sender As Object, e As EventArgs) Handles txtAssocia_4.LostFocus
        WhiteColor(txtAssocia_4)
    End Sub


    ''' <summary>
    ''' Writes each box back through the setter that matches its getter in Load, in the same order.
    ''' Text is trimmed but not checked, so an empty box is saved as an empty value. The
    ''' confirmation is shown only after all five calls return, and then the form closes.
    ''' </summary>
    Private Sub btnCloseArt_Click(sender As Object, e As EventArgs) Handles btnCloseArt.Click
        _Aggiorna_Associazione_Artmagazzino(Trim(txtAssocia_0.Text))
        _Aggiorna_Associazione_ArtAssemblato(Trim(txtAssocia_1.Text))
        _Aggiorna_Associazione_LottiEScadenza(Trim(txtAssocia_2.Text))
        _Aggiorna_Associazione_ArtConSeriale(Trim(txtAssocia_3.Text))
        _Aggiorna_Associazione_ArtTaglieEColori(Trim(txtAssocia_4.Text))
        MessageBox.Show("Aggiornamento eseguito", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without saving, so edits are lost because nothing is written until Salva is clicked.
    ''' </summary>
    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub btnCloseArt_LostFocus(sender As Object, e As EventArgs) Handles btnCloseArt.LostFocus
        WhiteColor(btnCloseArt)
    End Sub
End Class
