''' <summary>
''' Loads three email texts from a per-form store when the form opens, and lets each one be trimmed
''' and written back with its own button. The pick buttons share EmailSelezionata, which is 0 until
''' one of them sets it to 1, 2 or 3, and they swap images so that only one shows as selected. The
''' send button keeps the form open while nothing is picked, and closes it otherwise. Loading and
''' saving use the same key pair: the text box name and Me.Name.
''' </summary>
Public Class frmtestiPerEmailvb
    ''' <summary>
    ''' Maps 1 to the renewal text, 2 to the purchase text and 3 to the invoice text. Nothing resets
    ''' it to 0 once a pick button has run.
    ''' </summary>
    Private EmailSelezionata As Integer
    Private Sub frmtestiPerEmailvb_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Renaming a text box or the form changes the key, so the value saved earlier is no longer
        ' found.
        txtTestoEmailRinnovo.Text = Mod_CreaFileConfig._VisStatoCampoTesto("txtTestoEmailRinnovo", Me.Name)
        txtTestoEmailPropostaAcquisto.Text = Mod_CreaFileConfig._VisStatoCampoTesto("txtTestoEmailPropostaAcquisto", Me.Name)
        txtTestoEmailInvioFattura.Text = Mod_CreaFileConfig._VisStatoCampoTesto("txtTestoEmailInvioFattura", Me.Name)

    End Sub

    Private Sub btnCloseCL_Click(sender As Object, e As EventArgs) Handles btnCloseCL.Click
        Me.Close()
    End Sub

    Private Sub btntestoRinnovo_Click(sender As Object, e As EventArgs) Handles btntestoRinnovo.Click
        ' Trim turns "  Gentile cliente  " into "Gentile cliente". Edits that are not saved here
        ' are lost on the next load.
        Dim strTesto As String = Trim(txtTestoEmailRinnovo.Text)

        Mod_CreaFileConfig._Agg_StatoCampoTesto("txtTestoEmailRinnovo", Me.Name, strTesto)
    End Sub

    Private Sub btnTestoAcquisto_Click(sender As Object, e As EventArgs) Handles btnTestoAcquisto.Click
        Dim strTesto As String = Trim(txtTestoEmailPropostaAcquisto.Text)

        Mod_CreaFileConfig._Agg_StatoCampoTesto("txtTestoEmailPropostaAcquisto", Me.Name, strTesto)
    End Sub

    Private Sub btnTestoFattura_Click(sender As Object, e As EventArgs) Handles btnTestoFattura.Click
        Dim strTesto As String = Trim(txtTestoEmailInvioFattura.Text)

        Mod_CreaFileConfig._Agg_StatoCampoTesto("txtTestoEmailInvioFattura", Me.Name, strTesto)
    End Sub
    Private Sub btnInvia1_Click(sender As Object, e As EventArgs) Handles btnInvia1.Click
        ' All three images are set each time, so exactly one button shows img_select1.
        EmailSelezionata = 1
        btnInvia1.BackgroundImage = My.Resources.img_select1
        btnInvia2.BackgroundImage = My.Resources.img_SelectFalse
        btnInvia3.BackgroundImage = My.Resources.img_SelectFalse
    End Sub

    Private Sub btnInvia2_Click(sender As Object, e As EventArgs) Handles btnInvia2.Click
        EmailSelezionata = 2
        btnInvia1.BackgroundImage = My.Resources.img_SelectFalse
        btnInvia2.BackgroundImage = My.Resources.img_select1
        btnInvia3.BackgroundImage = My.Resources.img_SelectFalse
    End Sub

    Private Sub btnInvia3_Click(sender As Object, e As EventArgs) Handles btnInvia3.Click
        EmailSelezionata = 3
        btnInvia1.BackgroundImage = My.Resources.img_SelectFalse
        btnInvia2.BackgroundImage = My.Resources.img_SelectFalse
        btnInvia3.BackgroundImage = My.Resources.img_select1
    End Sub

    Private Sub btnInviaEmail_Click(sender As Object, e As EventArgs) Handles btnInviaEmail.Click
        ' 0 means no pick button has been clicked since the form opened.
        If EmailSelezionata = 0 Then
            MessageBox.Show("Selezionare un testo", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Closing is all this method does once a text is picked. The choice stays in
        ' EmailSelezionata.
        Me.Close()
    End Sub
End Class
