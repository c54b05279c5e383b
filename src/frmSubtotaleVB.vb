''' <summary>
''' Subtotal of the counter sale. The caller (VBTouch_Screen) sets the total, the customer, the
''' chosen payment and the cash given before ShowDialog. The four quick payment buttons are read by
''' LetturaPagamPredefiniti from the stored predefined payments (dlgPulsantiPagamVB sets them and
''' calls it back). Confirm hands payment, cash and change back to the owner, which prints the receipt
''' on the fiscal register and records the sale (Stampa_e_RegistraScontrino).
''' </summary>
Public Class frmSubtotaleVB

    Public valTotale As Decimal
    Public valContante As Decimal
    Public valResto As Decimal
    Public _IDAnagrafica As Integer
    Public intIDPagamentoSelez As Integer
    Public _piva As String
    Public _cfiscale As String

    Private Sub frmSubtotaleVB_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        lblTotale.Text = FormatNumber(valTotale, 2)
        If valContante <> 0 Then txtContante.Text = FormatNumber(valContante, 2)
        CalcolaResto()
        LetturaPagamPredefiniti()
    End Sub

    Public Sub LetturaPagamPredefiniti()
        ImpostaPulsante(btnPagRapido1, _MostraDescrTipoPag1(), _MostraIDTipoPag1())
        ImpostaPulsante(btnPagRapido2, _MostraDescrTipoPag2(), _MostraIDTipoPag2())
        ImpostaPulsante(btnPagRapido3, _MostraDescrTipoPag3(), _MostraIDTipoPag3())
        ImpostaPulsante(btnPagRapido4, _MostraDescrTipoPag4(), _MostraIDTipoPag4())
    End Sub

    Private Sub ImpostaPulsante(btn As Button, strDescr As String, intID As Integer)
        If Len2(strDescr) = 0 Then
            btn.Text = ". . . ."
            btn.Tag = 0
        Else
            btn.Text = Trim(strDescr)
            btn.Tag = intID
        End If
    End Sub

    Private Sub btnPagRapido_Click(sender As Object, e As EventArgs) Handles btnPagRapido1.Click, btnPagRapido2.Click, btnPagRapido3.Click, btnPagRapido4.Click
        Dim btn As Button = CType(sender, Button)
        If btn.Tag = 0 Then Exit Sub
        intIDPagamentoSelez = btn.Tag
        lblPagamentoSelezionato.Text = btn.Text
    End Sub

    Private Sub CalcolaResto()
        Dim contante As Decimal
        If Decimal.TryParse(txtContante.Text, contante) = False Then contante = 0
        valContante = contante
        valResto = If(contante > valTotale, contante - valTotale, 0)
        lblResto.Text = FormatNumber(valResto, 2)
    End Sub

    Private Sub txtContante_TextChanged(sender As Object, e As EventArgs) Handles txtContante.TextChanged
        CalcolaResto()
    End Sub

    Private Sub lnkAssociaTasti_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkAssociaTasti.LinkClicked
        Dim frmPulsantiPagamVB As New dlgPulsantiPagamVB With {.Owner = Me}
        frmPulsantiPagamVB.ShowDialog()
    End Sub

    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        With CType(Owner, VBTouch_Screen)
            If intIDPagamentoSelez <> 0 Then .cmbPagamento.SelectedValue = intIDPagamentoSelez
            .txtContante.Text = If(valContante = 0, Nothing, FormatNumber(valContante, 2))
            .txtResto.Text = If(valResto = 0, Nothing, FormatNumber(valResto, 2))
            ' The receipt goes to the fiscal register and the sale is recorded; a customer's tax code or
            ' VAT number makes it a "scontrino parlante" that prints them.
            Dim cfPiva As String = If(Len2(_cfiscale) <> 0, _cfiscale, _piva)
            .Stampa_e_RegistraScontrino(If(Len2(cfPiva) = 0, "Scontrino", "ScontrinoParlante"), cfPiva, Trim(.txtCliente.Text), intIDPagamentoSelez)
        End With
        Close()
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Close()
    End Sub

End Class
