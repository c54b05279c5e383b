Public Class UserCtrButton
    Dim _intIDArt_ctr As Integer    'variabile locale al controllo
    Dim _intIDCateg_ctr As Integer    'variabile locale al controllo
    Dim _intIDpulsante_ctr As Integer    'variabile locale al controllo
    ''' <summary>
    ''' Runs for clicks on the picture, description, price and gear, not on the tile's empty
    ''' background. The IDs are re-read from the hidden text boxes on every click, so whatever a
    ''' refresh last wrote into them is used.
    ''' </summary>
    Public Sub EventoClick(sender As System.Object, e As System.EventArgs) Handles lblPrzArt.Click, lblDescrArt.Click, imgArt.Click, lblConfigArt.Click
        _intIDpulsante_ctr = txtIDpulsante.Text
        ' When Len2 reports zero the ID becomes 0.
        If Len2(txtIDArticolo.Text) = 0 Then
            _intIDArt_ctr = 0
        Else 'se valore è diverso da null
            _intIDArt_ctr = txtIDArticolo.Text
        End If
        If Len2(txtIDCateg.Text) = 0 Then
            _intIDCateg_ctr = 0
        Else 'se valore è diverso da null
            _intIDCateg_ctr = txtIDCateg.Text
        End If

        ' Hidden gear means sale mode; visible gear means setup mode.
        If lblConfigArt.Visible = False Then  'se non è visibile il pulsante con ingranaggio

            Dim VBT_scrn As VBTouch_Screen = Me.FindForm

            VBT_scrn.InserisciProdottiInDg(_intIDArt_ctr)
            ' Focus goes back to the barcode box so scanning can continue after a touch.
            VBT_scrn.txtBarcode.Focus()
        Else ' se è visibile il pulsante con ingranaggio
            ' Highlights the tile while the dialog is open.
            lblDescrArt.BackColor = Color.LightYellow
            Dim frmBtnArt As New frmInsBtnArt With {
                .Owner = VBTouch_Screen,
                .intIDArt_Btn = _intIDArt_ctr,
                .intIDcateg = _intIDCateg_ctr,
                .intIDPulsante = _intIDpulsante_ctr
                }

            ' ShowDialog blocks, so the check below sees the choice made in the dialog.
            frmBtnArt.ShowDialog()
            lblDescrArt.BackColor = Color.GhostWhite
            VBTouch_Screen.txtBarcode.Focus()
            If _VBancoTastoScelta = vbNullString Or _VBancoTastoScelta = "Chiudi" Then
            Else
                ' Passes this tile's own controls so the refresh can rewrite its picture, text,
                ' price and hidden article ID.
                VBTouch_Screen.AggiornaTastiProdotti(_intIDCateg_ctr, imgArt, lblDescrArt, lblPrzArt, _intIDpulsante_ctr, txtIDArticolo)
            End If

        End If
    End Sub


End Class
