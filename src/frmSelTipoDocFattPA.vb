Public Class frmSelTipoDocFattPA
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Me.Owner must be a PannelloPrincipale, or the cast or call fails. Generation runs before the
    ''' default is saved, so if it throws, the old default stays and the dialog stays open.
    ''' </summary>
    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        If opzFatturaImm.Checked = True Then
            'Genero fattura immediata
            CType(Me.Owner, PannelloPrincipale).GeneraFatturaElettronica(2, "FIMM")

            ' The saved value is the radio button's name, which the Load handler matches
            ' literally, so renaming a button stops it from being restored.
            _Agg_StatoCampoTesto("cmbTipoFatturaPaPredef", Me.Name, "opzFatturaImm")
        ElseIf opzFattAcc.Checked = True Then
            'Genero fattura accompagnatoria
            CType(Me.Owner, PannelloPrincipale).GeneraFatturaElettronica(2, "FACC")

            _Agg_StatoCampoTesto("cmbTipoFatturaPaPredef", Me.Name, "opzFattAcc")
        ElseIf opzNotaCredito.Checked = True Then
            ' Unlike the other three choices, the credit note passes 12 and no code string.
            CType(Me.Owner, PannelloPrincipale).GeneraFatturaElettronica(12, Nothing)

            _Agg_StatoCampoTesto("cmbTipoFatturaPaPredef", Me.Name, "opzNotaCredito")
        ElseIf opzNotaDIDebito.Checked = True Then
            CType(Me.Owner, PannelloPrincipale).GeneraFatturaElettronica(2, "FNDA")

            _Agg_StatoCampoTesto("cmbTipoFatturaPaPredef", Me.Name, "opzNotaDIDebito")
        End If

        ' If no option is checked, nothing is generated or saved, but the dialog still closes.
        Me.Close()
    End Sub

    Private Sub frmSelTipoDocFattPA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reads back the button name that btnConferma_Click stored under the same key and form
        ' name.
        Dim strVal As String = _VisStatoCampoTesto("cmbTipoFatturaPaPredef", Me.Name)
        Select Case strVal
            Case "opzFatturaImm"
                opzFatturaImm.Checked = True
            Case "opzFattAcc"
                opzFattAcc.Checked = True
            Case "opzNotaCredito"
                opzNotaCredito.Checked = True
            Case "opzNotaDIDebito"
                opzNotaDIDebito.Checked = True

            ' An empty or unknown value falls back to the immediate invoice, the same default the
            ' designer sets.
            Case Else
                opzFatturaImm.Checked = True
        End Select
    End Sub
End Class
