Public Class frmUpdateAssocConti

    ''' <summary>
    ''' intIDAssoc picks the TabContiPredefiniti row to update, intIDRIga is passed back to the
    ''' owner so it can refresh its row, and intIDConto is the account that gets saved, replaced
    ''' whenever a new account is picked.
    ''' </summary>
    Public intIDAssoc As Integer
    Public intIDRIga As Integer
    Public intIDConto As Integer

    Private Sub frmUpdateAssocConti_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Sub ImpostaOperazioni()
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub btnModifica_Click(sender As Object, e As EventArgs) Handles btnModifica.Click

        Dim strDomanda As String
        '-------------------------------------------------
        strDomanda = MessageBox.Show("ATTENZIONE" & vbNewLine & vbNewLine & "La modifica di un conto predefinito potrebbe compromettere la procedura delle scritture automatiche contabili nei documenti" & vbNewLine & vbNewLine & "Si desidera comunque procedere?", "Conferma modifica", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        ' Only Yes saves; No leaves the dialog open with the picked account still shown.
        If strDomanda = vbYes Then
            ' Tipologia is not shown on the form, so it is read from Tab_TipoConto for the chosen
            ' account at save time.
            cl.UpdateQuery("UPDATE TabContiPredefiniti SET IDConto ='" & intIDConto & "', CodConto = '" & Apici(Trim(txtCodConto.Text)) & "', DescrizioneConto = '" & Apici(Trim(txtDescrizione.Text)) & "', Tipologia = '" & Trim(cl.sqlScalar_str("SELECT Tipologia FROM Tab_TipoConto WHERE IDTipoConto = '" & intIDConto & "'")) & "' WHERE IDAssoc = '" & intIDAssoc & "'")
            ' The dialog must be shown with a frmContiPredefiniti as its owner, or this cast or
            ' call fails.
            CType(Me.Owner, frmContiPredefiniti).AggiornaRiga(intIDRIga, intIDConto, Trim(txtCodConto.Text), Trim(txtDescrizione.Text))
            Me.Close()
        ElseIf strDomanda = vbNo Then
            Exit Sub
        End If


    End Sub

    Private Sub btnSelezionaConto_Click(sender As Object, e As EventArgs) Handles btnSelezionaConto.Click
        Dim fmConto As New DlgTipoConto
        fmConto.VisualizzaDati("")
        fmConto.FormChiamante = Me
        fmConto.Text = My.Application.Info.Title & " - Contabilità - Tipologia Conto"
        fmConto.ShowDialog()
        fmConto.Dispose()

        ' DlgTipoConto leaves its choice in intElementoSel; zero keeps the current account and
        ' fields unchanged.
        If intElementoSel <> 0 Or intElementoSel <> 0 Then

            intIDConto = intElementoSel
            lblIDConto.Text = intElementoSel

            intIDConto = intElementoSel
            ' Code and description are looked up by the chosen ID so that they match what the
            ' update statement saves.
            txtCodConto.Text = cl.sqlScalar_str("SELECT CodConto FROM Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")
            txtDescrizione.Text = cl.sqlScalar_str("SELECT Descrizione FROM Tab_TipoConto WHERE IDTipoConto = '" & intElementoSel & "'")

        End If
    End Sub
End Class
