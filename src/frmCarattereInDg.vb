Public Class frmCarattereInDg

    ''' <summary>
    ''' Me.Owner must be set before this dialog is shown, because the owner form's Name selects
    ''' which saved font and size are read here and written by the links below. The font list is
    ''' filled first so that setting Text can find a matching entry in the DropDownList combo; a
    ''' saved size outside 8–22 has no matching item.
    ''' </summary>
    Private Sub frmCarattereInDg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' RIEMPIE L'ELENCO CON I CARATTERI DI WINDOWS
        FillFontComboBox()

        ' assegna a dimensioni e font la dimensione dal file globale.config
        cmbDimFont.Text = _DimFontInDGrid(Me.Owner.Name)
        cmbElencoFont.Text = Trim(_NomeFontInDGrid(Me.Owner.Name))
    End Sub

    ''' <summary>
    ''' Clearing the list first means a repeated call lists each installed font family name only
    ''' once.
    ''' </summary>
    Public Sub FillFontComboBox()
        Me.cmbElencoFont.Items.Clear()
        Dim objFonts As New System.Drawing.Text.InstalledFontCollection
        For Each oneFont In objFonts.Families
            Me.cmbElencoFont.Items.Add(oneFont.Name)
        Next

    End Sub

    Private Sub lnkAnnulla_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saving needs both Len2 checks to pass; if either combo is empty, nothing is written and the
    ''' dialog stays open.
    ''' </summary>
    Private Sub lnkAggiorna_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkAggiorna.Click
        If Len2(cmbDimFont.Text) Then
            Dim strDim As String = Trim(cmbDimFont.Text)

            If Len2(cmbElencoFont.Text) Then
                Dim strFont As String = Trim(cmbElencoFont.Text)

                ' The name and the size are saved under the same owner name read in Load, so that
                ' the next Load shows the new values.
                _Agg_NomeFontInDGrid(Me.Owner.Name, strFont)
                _Agg_DimFontInDGrid(Me.Owner.Name, strDim)
                Close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Segoe UI at size 8 is written for this owner and then read back into the combos before the
    ''' dialog closes.
    ''' </summary>
    Private Sub lnk_ValoriPredefiniti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnk_ValoriPredefiniti.Click
        ' attenzione che i valori predefiniti sono solo in english

        _Agg_NomeFontInDGrid(Me.Owner.Name, "Segoe UI")
        _Agg_DimFontInDGrid(Me.Owner.Name, "8")
        cmbElencoFont.Text = _NomeFontInDGrid(Me.Owner.Name)
        cmbDimFont.Text = _DimFontInDGrid(Me.Owner.Name)
        Me.Close()

    End Sub
End Class
