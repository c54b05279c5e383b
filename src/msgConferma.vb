Option Explicit On

Public Class msgConferma
    ''' <summary>
    ''' Closing with the X skips response, so the owner's _SalvaDocConPrzIvati keeps whatever value
    ''' it had.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub msgConferma_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Click runs after Checked has toggled, so every click stores the box's new state under the
    ''' owner's form name, and unticking stores False again; Owner must be set before this runs.
    ''' </summary>
    Private Sub ckbNonVisMessaggio_Click(sender As Object, e As EventArgs) Handles ckbNonVisMessaggio.Click
        Dim bolStato As Boolean
        If ckbNonVisMessaggio.Checked = True Then
            bolStato = True
        Else
            bolStato = False
        End If
        _Agg_StatoCheckBox("chkNonVisMsgDocPrzIvati", Owner.Name, bolStato)
    End Sub

    Private Sub btSI_Click(sender As Object, e As EventArgs) Handles btSI.Click
        response(True)
    End Sub

    Private Sub btnNO_Click(sender As Object, e As EventArgs) Handles btnNO.Click
        response(False)
    End Sub

    ''' <summary>
    ''' Only an owner named "Form_Documenti" gets the choice, and the cast relies on that name
    ''' matching its type; any other owner still sees the dialog close.
    ''' </summary>
    Sub response(StrScelta As Boolean)
        If Owner.Name = "Form_Documenti" Then
            CType(Owner, Form_Documenti)._SalvaDocConPrzIvati = StrScelta
        End If
        Me.Close()
    End Sub
End Class
