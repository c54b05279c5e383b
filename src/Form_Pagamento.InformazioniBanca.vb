Partial Public Class Form_Pagamento
    Inherits System.Windows.Forms.Form

    Private Sub btnbancaRifInformazioni_Click(sender As Object, e As EventArgs) Handles btnbancaRifInformazioni.Click
        ' Clearing intElementoSel first means the bank block below runs only if visElencoBanche
        ' leaves a nonzero value in it.
        intElementoSel = 0
        visElencoBanche(Me, intIDNominativo)

        ' Both tests are the same, so this branch runs exactly when intElementoSel is nonzero.
        If Not (intElementoSel = 0 Or intElementoSel = 0) Then
            ' Name and IBAN come from two separate scalar queries on the same IDBanca.
            Dim nomeBanca As String = cl.sqlScalar_str("SELECT NomeBanca FROM TabBanche WHERE IDBanca = '" & intElementoSel & "'")
            Dim IbanBanca As String = cl.sqlScalar_str("SELECT IBAN FROM TabBanche WHERE IDBanca = '" & intElementoSel & "'")
            ' The two values are joined with no separator.
            txtBancaRif.Text = nomeBanca & IbanBanca
            ' The field's Integer value is converted implicitly to text.
            txtIDBancaNominativo.Text = intIDBancaNominativo
        End If
    End Sub

End Class
