Public Class frmImpostaAliqIva

    ''' <summary>
    ''' After binding the rate table, clearing Text leaves no rate selected, so Aggiorna refuses to
    ''' save until the user picks one.
    ''' </summary>
    Private Sub frmImpostaAliqIva_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PopolaAliIVa()

        cmbCodiceIVA.Text = Nothing

    End Sub

    ''' <summary>
    ''' The designer hides this button, so the handler only runs if it is made visible. It resets
    ''' the shared intElementoSel to 0, calls visCodiciIva with this form and rebinds the list. If
    ''' intElementoSel is still 0, the current text is kept; otherwise the row whose IDCodiceIva
    ''' equals it is selected.
    ''' </summary>
    Private Sub btnDescIVA_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDescIVA.Click
        Dim valoreCodiceIVA As String = Nothing

        intElementoSel = 0
        visCodiciIva(Me)
        valoreCodiceIVA = cmbCodiceIVA.Text
        PopolaAliIVa()

        If intElementoSel = 0 Or intElementoSel = 0 Then
            If Len2(cmbCodiceIVA.Text) = 0 Then
                cmbCodiceIVA.Text = Nothing
                Exit Sub
            Else
                cmbCodiceIVA.Text = valoreCodiceIVA
                Exit Sub
            End If
        End If
        cmbCodiceIVA.SelectedValue = intElementoSel

    End Sub
    ''' <summary>
    ''' Each call rebinds the combo to a fresh read of TabellaCodiciIva: Descrizione is shown and
    ''' IDCodiceIva is the value.
    ''' </summary>
    Public Sub PopolaAliIVa()
        Dim ds1 As DataSet
        ds1 = SQL_DSTabellaCodiciIva(Nothing)
        cmbCodiceIVA.DataSource = ds1.Tables("TabellaCodiciIva")
        cmbCodiceIVA.DisplayMember = "Descrizione"
        cmbCodiceIVA.ValueMember = "IDCodiceIva"
    End Sub
    Private Sub lnkAnnulla_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAnnulla.LinkClicked
        Me.Close()
    End Sub

    Private Sub lnkAggiorna_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkAggiorna.LinkClicked
        ' Empty text means no rate is chosen, so a warning is shown and nothing is written.
        If Len2(cmbCodiceIVA.Text) = 0 Then
            MessageBox.Show("Aliquota non selezionata!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' SelectedValue holds the IDCodiceIva of the chosen row. For ID 4 the statement is UPDATE
        ' TAB_PARAMETRI SET [AliquotaPredef] = '4', and because it has no WHERE clause it sets
        ' every row of TAB_PARAMETRI.
        Dim codice As Integer = cmbCodiceIVA.SelectedValue
        Dim sSQL As String = "UPDATE TAB_PARAMETRI SET [AliquotaPredef] = '" & codice & "'"
        cl.UpdateQuery(sSQL)

        MessageBox.Show("Aliquota predefinita Aggiornata!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Me.Close()
    End Sub
End Class
