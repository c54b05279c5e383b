''' <summary>
''' Quick-payment picker that expects a VBTouch_Screen as its Owner, since every action casts Owner
''' to that type; any other owner, or none, raises an exception inside the click handlers, whose
''' empty Catch blocks hide it.
''' </summary>
Public Class frmTipoPagamentoVB
  Private Sub frmTipoPagamentoVB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    'Imposto l'icona del programma
    Me.Icon = IconaProgramma()

    ' All four slots follow one rule: an empty preset description keeps the placeholder text and
    ' stores 0 in Tag, which the click handlers treat as "do nothing"; otherwise the trimmed
    ' description is shown and the preset ID goes into Tag.
    If Len2(Mod_creaFilePagPredefVbanco._MostraDescrTipoPag1) = 0 Then
      Me.btnPagRapido1.Text = ". . . ."
      Me.btnPagRapido1.Tag = 0
    Else
      Me.btnPagRapido1.Text = Trim(Mod_creaFilePagPredefVbanco._MostraDescrTipoPag1)
      Me.btnPagRapido1.Tag = Mod_creaFilePagPredefVbanco._MostraIDTipoPag1
    End If

    If Len2(Mod_creaFilePagPredefVbanco._MostraDescrTipoPag2) = 0 Then
      Me.btnPagRapido2.Text = ". . . ."
      Me.btnPagRapido2.Tag = 0
    Else
      Me.btnPagRapido2.Text = Trim(Mod_creaFilePagPredefVbanco._MostraDescrTipoPag2)
      Me.btnPagRapido2.Tag = Mod_creaFilePagPredefVbanco._MostraIDTipoPag2
    End If

    If Len2(Mod_creaFilePagPredefVbanco._MostraDescrTipoPag3) = 0 Then
      Me.btnPagRapido3.Text = ". . . ."
      Me.btnPagRapido3.Tag = 0
    Else
      Me.btnPagRapido3.Text = Trim(Mod_creaFilePagPredefVbanco._MostraDescrTipoPag3)
      Me.btnPagRapido3.Tag = Mod_creaFilePagPredefVbanco._MostraIDTipoPag3
    End If

    If Len2(Mod_creaFilePagPredefVbanco._MostraDescrTipoPag4) = 0 Then
      Me.btnPagRapido4.Text = ". . . ."
      Me.btnPagRapido4.Tag = 0
    Else
      Me.btnPagRapido4.Text = Trim(Mod_creaFilePagPredefVbanco._MostraDescrTipoPag4)
      Me.btnPagRapido4.Tag = Mod_creaFilePagPredefVbanco._MostraIDTipoPag4
    End If

  End Sub

  ''' <summary>
  ''' Applies payment method inIDModPag to the owner's sale by having the owner rebuild its
  ''' instalment grid, then closes this window.
  ''' </summary>
  Public Sub InserisciPagamentorapido(inIDModPag As Integer)
    Dim ris As DialogResult

    ' A sale with no detail rows has nothing to pay, so nothing changes and the window stays open.
    If CType(Me.Owner, VBTouch_Screen).dgDettagli.RowCount = 0 Then
      Exit Sub
    End If

    ' Existing instalments would be replaced, so the user is asked first; the owner's payment
    ' combo takes the new method only after the user agrees.
    If CType(Me.Owner, VBTouch_Screen).dgRatePagamenti.RowCount <> 0 Then
      ris = MessageBox.Show("Verranno cancellati tutti i pagamenti inseriti inseriti " & vbCrLf & "Vuoi proseguire?",
                                    "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

      ' Any answer but Yes keeps the existing instalments and leaves the window open.
      If ris <> DialogResult.Yes Then
        Exit Sub
      End If
      'cmbPagamento 
      CType(Me.Owner, VBTouch_Screen).cmbPagamento.SelectedValue = inIDModPag

      'Inserisce le rate nella griglia
      CType(Me.Owner, VBTouch_Screen).InserisciRateInCollection(False, False)
      Me.Close()

    Else
      'cmbPagamento
      CType(Me.Owner, VBTouch_Screen).cmbPagamento.SelectedValue = inIDModPag
      'Inserisce le rate nella griglia
      CType(Me.Owner, VBTouch_Screen).InserisciRateInCollection(False, False)
      ' With no earlier instalments, the payment balance is recalculated right after the new
      ' instalments are inserted.
      CType(Me.Owner, VBTouch_Screen).RicalcolaSaldoPagamenti()
      Me.Close()

    End If

  End Sub

  Private Sub btnPagRapido1_Click(sender As Object, e As EventArgs) Handles btnPagRapido1.Click
    Try
      ' Tag is an Object, so the zero test and the Integer argument below rely on late-bound
      ' conversion of the stored ID.
      If Me.btnPagRapido1.Tag = 0 Then
        Exit Sub
      End If

      InserisciPagamentorapido(Me.btnPagRapido1.Tag)

    Catch ex As Exception

    End Try
  End Sub

  Private Sub btnPagRapido2_Click(sender As Object, e As EventArgs) Handles btnPagRapido2.Click
    Try
      If Me.btnPagRapido2.Tag = 0 Then
        Exit Sub
      End If

      InserisciPagamentorapido(Me.btnPagRapido2.Tag)

    Catch ex As Exception

    End Try
  End Sub

  Private Sub btnPagRapido3_Click(sender As Object, e As EventArgs) Handles btnPagRapido3.Click
    Try
      If Me.btnPagRapido3.Tag = 0 Then
        Exit Sub
      End If

      InserisciPagamentorapido(Me.btnPagRapido3.Tag)

    Catch ex As Exception

    End Try
  End Sub

  Private Sub btnPagRapido4_Click(sender As Object, e As EventArgs) Handles btnPagRapido4.Click
    Try
      If Me.btnPagRapido4.Tag = 0 Then
        Exit Sub
      End If

      InserisciPagamentorapido(Me.btnPagRapido4.Tag)

    Catch ex As Exception

    End Try
  End Sub

End Class
