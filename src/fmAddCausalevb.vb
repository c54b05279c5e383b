''' <summary>
''' Adds (Registra True) or renames (Registra False, row intIDCodifica) one TabCodificaFattPA row of
''' type _TipoCodifica for DlgCausaliDoc, which sets the fields and the description before
''' ShowDialog. After saving, the owner's list is reloaded.
''' </summary>
Public Class fmAddCausalevb

    Public _TipoCodifica As String
    Public intIDCodifica As Integer
    Public Registra As Boolean
    Public numRiga As Integer

    Private Sub fmAddCausalevb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        If Registra = False Then txtCodifica.Text = cl.sqlScalar_str("SELECT Codifica FROM TabCodificaFattPA WHERE IDCodifica = '" & intIDCodifica & "'")
    End Sub

    Private Sub btnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click
        If Len2(Trim(txtDescrizione.Text)) = 0 Then
            MessageBox.Show("Inserire la descrizione", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtDescrizione.Focus()
            Exit Sub
        End If
        Dim prm As New Dictionary(Of String, Object) From {
            {"@Codifica", Trim(txtCodifica.Text)}, {"@Descrizione", Trim(txtDescrizione.Text)},
            {"@TipoCodifica", _TipoCodifica}, {"@IDCodifica", intIDCodifica}}
        If Registra = True Then
            cl._ExecuteNonQueryParam("INSERT INTO TabCodificaFattPA ([Codifica], [Descrizione], [TipoCodifica]) VALUES (@Codifica, @Descrizione, @TipoCodifica)", prm)
        Else
            cl._ExecuteNonQueryParam("UPDATE TabCodificaFattPA SET [Codifica] = @Codifica, [Descrizione] = @Descrizione WHERE IDCodifica = @IDCodifica", prm)
        End If
        With CType(Owner, DlgCausaliDoc)
            .VisTutto()
            If Registra = True Then .SpostaUltimoRecord()
        End With
        Close()
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Close()
    End Sub

End Class
