Public Class frmMsgAggRate


    ''' <summary>
    ''' Set by the opening form to its own type name before showing, with that form as Owner; any
    ''' other value matches no branch, so the owner's _ChooseAggRate is left unchanged.
    ''' </summary>
    Public frmName As String

    ''' <summary>
    ''' Picks the owner's type by frmName, casts Owner to it and writes "AggRateSalvaDoc" into its
    ''' _ChooseAggRate.
    ''' </summary>
    Private Sub btSI_Click(sender As Object, e As EventArgs) Handles btSI.Click

        If frmName = "Form_FattCaricoMagazzino" Then
            ' Throws if Owner is Nothing or is not this form type.
            CType(Me.Owner, Form_FattCaricoMagazzino)._ChooseAggRate = "AggRateSalvaDoc"
        ElseIf frmName = "Form_Documenti" Then
            CType(Me.Owner, Form_Documenti)._ChooseAggRate = "AggRateSalvaDoc"
        ElseIf frmName = "Form_RegFatture" Then
            CType(Me.Owner, Form_RegFatture)._ChooseAggRate = "AggRateSalvaDoc"
        ElseIf frmName = "Form_RegNCreditoForn" Then
            CType(Me.Owner, Form_RegNCreditoForn)._ChooseAggRate = "AggRateSalvaDoc"
        End If
        ' The answer is stored before Close, so it is already set when the dialog ends.
        Close()

    End Sub

    ''' <summary>
    ''' Same dispatch as btSI_Click, but writes "NoAggRateSalvaDoc".
    ''' </summary>
    Private Sub btnNO_Click(sender As Object, e As EventArgs) Handles btnNO.Click
        If frmName = "Form_FattCaricoMagazzino" Then
            CType(Me.Owner, Form_FattCaricoMagazzino)._ChooseAggRate = "NoAggRateSalvaDoc"
        ElseIf frmName = "Form_Documenti" Then
            CType(Me.Owner, Form_Documenti)._ChooseAggRate = "NoAggRateSalvaDoc"
        ElseIf frmName = "Form_RegFatture" Then
            CType(Me.Owner, Form_RegFatture)._ChooseAggRate = "NoAggRateSalvaDoc"
        ElseIf frmName = "Form_RegNCreditoForn" Then
            CType(Me.Owner, Form_RegNCreditoForn)._ChooseAggRate = "NoAggRateSalvaDoc"
        End If
        Close()

    End Sub

    Private Sub frmMsgAggRate_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
