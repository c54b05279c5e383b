Public Class SelezionTipoBtnPan

  ''' <summary>
  ''' Grid position set by the caller before the dialog opens, joined as "X,Y", so 2 and 3 become
  ''' "2,3".
  ''' </summary>
  Public intPosX As Integer
  Public intPosY As Integer

  Private Sub SelezionTipoBtnPan_Load(sender As Object, e As EventArgs) Handles MyBase.Load

  End Sub

  Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click

    Me.Close()

  End Sub

  Private Sub BtnAddPulsante_Click(sender As Object, e As EventArgs) Handles BtnAddPulsante.Click

    ' Group nodes carry Tag "0", while function nodes have no Tag, which CStr turns into "", so
    ' only function nodes pass.
    If TreeViewElencoPulsanti.SelectedNode IsNot Nothing AndAlso CStr(TreeViewElencoPulsanti.SelectedNode.Tag) <> "0" Then

      ' Trim is needed because several node names end in a space.
      Dim strNomeBtn As String = Trim(TreeViewElencoPulsanti.SelectedNode.Name)
      Dim strXY As String = Convert.ToString(intPosX & "," & intPosY)

      _Agg_StatoCampoTestoBtn(strNomeBtn, strXY)

      ' Owner must be a PannelloPrincipale; its buttons are rebuilt, then shown as unlocked.
      CType(Me.Owner, PannelloPrincipale).CreaPulsantiPannello()
      CType(Me.Owner, PannelloPrincipale).CheckBoxBloccaPulsanti.Checked = False
      CType(Me.Owner, PannelloPrincipale).BtnBloccaPulsanti.Image = My.Resources.Resources.padlock_24px
      CType(Me.Owner, PannelloPrincipale).BtnBloccaPulsanti.Text = "Pulsanti sbloccati"

      Me.Close()

    End If

  End Sub

End Class
