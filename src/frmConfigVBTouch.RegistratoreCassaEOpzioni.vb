Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.IO
Imports System.IO.Ports
Imports System.Management

Partial Public Class frmConfigVBTouch
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes both the VAT code ID and its rate to the department row whose ID is intID. The
    ''' current row index is read before VisReparti rebuilds the grid. Afterwards column 1 of that
    ''' index is selected again, so the selection is restored by position, not by ID.
    ''' </summary>
    Sub ModificaAliquota(ByVal intID As Integer, ByVal intidcodiva As Integer, ByVal aliqIva As Decimal)
        ' With an empty grid there is no current row to read below.
        If dgReparti.RowCount = 0 Then Return

        Dim i As Integer = dgReparti.CurrentRow.Index

        Dim sqlUpd As String = "UPDATE ARTICOLI_REPARTI SET " _
            & "[IDCodiceIva] = @IDCodiceIva " _
            & ", " _
            & "[Aliquota] = @Aliquota " _
            & " WHERE ID = @ID"

        Using cn As New SqlConnection(DB_connessione.GetConnectionString)
            Dim cmdUpd = New SqlCommand(sqlUpd, cn)

            cmdUpd.Parameters.AddWithValue("@IDCodiceIva", intidcodiva)
            cmdUpd.Parameters.AddWithValue("@Aliquota", aliqIva)
            cmdUpd.Parameters.AddWithValue("@ID", intID)

            ' An error on open or update is shown in a message box, and the grid is still reloaded
            ' afterwards. The affected-row count goes only to the console, so an ID that matches
            ' no row gives 0 and no message.
            Try
                cn.Open()
                Dim query As Integer = cmdUpd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", query)
                cn.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using

        VisReparti()

        dgReparti.CurrentCell = dgReparti.Item(1, i)

    End Sub
    ''' <summary>
    ''' Follows the same steps as ModificaAliquota but sets only NumReparto on the row with the
    ''' given ID.
    ''' </summary>
    Sub ModificaNUmReparto(ByVal intID As Integer, ByVal intNummRep As Integer)

        If dgReparti.RowCount = 0 Then Return

        Dim i As Integer = dgReparti.CurrentRow.Index

        Dim sqlUpd As String = "UPDATE ARTICOLI_REPARTI SET " _
            & "[NumReparto] = @NumReparto " _
            & " WHERE ID = @ID"

        Using cn As New SqlConnection(DB_connessione.GetConnectionString)
            Dim cmdUpd = New SqlCommand(sqlUpd, cn)

            cmdUpd.Parameters.AddWithValue("@NumReparto", intNummRep)
            cmdUpd.Parameters.AddWithValue("@ID", intID)

            Try
                cn.Open()
                Dim query As Integer = cmdUpd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", query)
                cn.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using

        VisReparti()

        dgReparti.CurrentCell = dgReparti.Item(1, i)
    End Sub
    ''' <summary>
    ''' Returns True when the text holds any character that is not a digit, comma or period. For
    ''' example, "12,5" gives False and "12a" gives True. Separators are not counted, so "1.2.3"
    ''' also passes. An empty string skips the loop and gives False, while Nothing throws on Length.
    ''' Char.IsNumber accepts any Unicode numeric character, not just 0-9.
    ''' </summary>
    Function VerificaCaratteriErratiInCellaNumerica(ByVal valoreCella As String) As Boolean
        Dim singolocarattere As String = Nothing
        Dim intPF As Integer
        For ik As Integer = 0 To valoreCella.Length - 1
            singolocarattere = valoreCella(ik)
            If singolocarattere <> "," And singolocarattere <> "." Then
                If Not Char.IsNumber(singolocarattere) Then
                    intPF = intPF + 1
                End If
            End If
        Next
        If intPF > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Only cells in column 1 are copied to txtValoreCella, formatted by FormatNumber with no
    ''' decimal places. Any exception, such as an empty cell value that FormatNumber cannot convert,
    ''' is swallowed and leaves the text box unchanged.
    ''' </summary>
    Private Sub dgReparti_CellEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgReparti.CellEnter

        Try
            If dgReparti.Rows.Count = 0 Then Exit Sub

            Dim celda As DataGridViewCell = Me.dgReparti.CurrentCell
            Dim intIndCol As Integer = celda.ColumnIndex
            Dim strValCell As String = celda.Value
            Dim intIndRow As Integer = celda.RowIndex

            If intIndCol = 1 Then
                txtValoreCella.Text = FormatNumber(strValCell, 0)
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' intElementoSel is shared with the VAT code list and is reset to 0 first, so an earlier pick
    ''' is not reused. The combo is then refilled and set to the picked value. If nothing was
    ''' picked, the text typed before is put back, or cleared when it was empty.
    ''' </summary>
    Private Sub btnDescIVA_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDescIVA.Click

        Try
            intElementoSel = 0
            Dim ssIdnIva = cmbCodiceIVA.Text

            AperturaForm.visCodiciIva(Me)

            PopolaCmbIva()

            ' For an Integer, comparing with Nothing is the same as comparing with 0, so both
            ' tests check for "no pick".
            If intElementoSel = 0 Or intElementoSel = Nothing Then

                If VerificaLunghezzaNulla.Len2(ssIdnIva) = 0 Then
                    cmbCodiceIVA.Text = Nothing
                Else
                    cmbCodiceIVA.Text = ssIdnIva
                End If

            Else
                cmbCodiceIVA.SelectedValue = intElementoSel
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The focused combo is shown yellow and turns back to white when focus leaves.
    ''' </summary>
    Private Sub cmbModRegCassa_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmbModRegCassa.GotFocus
        YellowColor(cmbModRegCassa)
    End Sub
    Private Sub cmbModRegCassa_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmbModRegCassa.LostFocus
        WhiteColor(cmbModRegCassa)
    End Sub
    Private Sub cmbPortaCom_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPortaCom.GotFocus
        YellowColor(cmbPortaCom)
    End Sub
    Private Sub cmbPortaCom_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPortaCom.LostFocus
        WhiteColor(cmbPortaCom)
    End Sub
    ''' <summary>
    ''' SelectionChangeCommitted is raised only by a user choice, so setting the combo from code
    ''' does not write the port again.
    ''' </summary>
    Private Sub cmbPortaCom_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cmbPortaCom.SelectionChangeCommitted
        _AggiornaPortaCOM_ECR(Trim(cmbPortaCom.Text))
    End Sub
    Private Sub cmbModRegCassa_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cmbModRegCassa.SelectionChangeCommitted
        _AggiornaMOdello_ECR(Trim(cmbModRegCassa.Text))
    End Sub
    ''' <summary>
    ''' Validated runs after focus leaves and validation passes, so the trimmed ID is saved once per
    ''' edit rather than on every keystroke.
    ''' </summary>
    Private Sub txtIDCassa_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles txtIDCassa.Validated
        _AggiornaIdentificativoCassa(Trim(txtIDCassa.Text))
    End Sub
    Private Sub txtCodAttivazioneECR_Validated(ByVal sender As Object, ByVal e As EventArgs) Handles txtCodAttivazioneECR.Validated
        _AggiornaCodSbloccoECR(Trim(txtCodAttivazioneECR.Text))
    End Sub
    ''' <summary>
    ''' When the dialog is cancelled, the text box's current content is still saved. Doubled
    ''' backslashes in the chosen path are collapsed to single ones before saving.
    ''' </summary>
    Private Sub btnPathFileScontrino_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPathFileScontrino.Click
        Dim percorso As String
        Dim eventoClick As New FolderBrowserDialog()
        eventoClick.Description = "Salva il file dello scontrino in: "
        If eventoClick.ShowDialog() = DialogResult.OK Then
            'Stringa che prendera il valore del percorso della cartella
            percorso = eventoClick.SelectedPath
            txtPercorsoECR.Text = percorso.ToString.Replace("\\", "\")
        End If

        _AggiornaPathECR(Trim(txtPercorsoECR.Text))
    End Sub
    ''' <summary>
    ''' This switch stores "SI" or "NO". The other check boxes assign a Boolean to a String, which
    ''' VB turns into "True" or "False".
    ''' </summary>
    Private Sub chkNuovaVenditaAutomatica_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkNuovaVenditaAutomatica.Click
        If chkNuovaVenditaAutomatica.Checked = True Then
            _Agg_StatoCampoTesto("NewDocDopoRegVBTouch", "VBTouch_Screen", "SI")
        Else
            _Agg_StatoCampoTesto("NewDocDopoRegVBTouch", "VBTouch_Screen", "NO")
        End If
    End Sub
    ''' <summary>
    ''' After saving, the value is read back through _VisStatoCheckBox, and txtDisplay on the owning
    ''' screen is hidden when the setting is on. A wrong owner type makes DirectCast throw.
    ''' </summary>
    Private Sub chkNascondiPrezzoSuDisplay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkNascondiPrezzoSuDisplayDettagli.Click
        Dim vero_falso As String
        If chkNascondiPrezzoSuDisplayDettagli.Checked = True Then
            vero_falso = True
        Else
            vero_falso = False
        End If
        _Agg_StatoCampoTesto("chkNascondiPrezzoSuDisplay", "VBTouch_Screen", vero_falso)

        If _VisStatoCheckBox("chkNascondiPrezzoSuDisplay", "VBTouch_Screen") Then
            DirectCast(Me.Owner, VBTouch_Screen).txtDisplay.Visible = False
        Else
            DirectCast(Me.Owner, VBTouch_Screen).txtDisplay.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Works like the details switch but hides or shows both total labels on the owning screen.
    ''' </summary>
    Private Sub chkNascondiPrezzoSuDisplayTotale_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkNascondiPrezzoSuDisplayTotale.Click
        Dim vero_falso As String
        If chkNascondiPrezzoSuDisplayTotale.Checked = True Then
            vero_falso = True
        Else
            vero_falso = False
        End If
        _Agg_StatoCampoTesto("chkNascondiPrezzoSuDisplayTotale", "VBTouch_Screen", vero_falso)

        If _VisStatoCheckBox("chkNascondiPrezzoSuDisplayTotale", "VBTouch_Screen") Then
            DirectCast(Me.Owner, VBTouch_Screen).lblTotIvato.Visible = False
            DirectCast(Me.Owner, VBTouch_Screen).LabelTotaleivato.Visible = False
        Else
            DirectCast(Me.Owner, VBTouch_Screen).lblTotIvato.Visible = True
            DirectCast(Me.Owner, VBTouch_Screen).LabelTotaleivato.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Only stores the state; nothing on the owning screen is changed here.
    ''' </summary>
    Private Sub chkDisattivaTastiRapidi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkDisattivaTastiRapidi.Click
        Dim vero_falso As String
        If chkDisattivaTastiRapidi.Checked = True Then
            vero_falso = True
        Else
            vero_falso = False
        End If
        _Agg_StatoCampoTesto("chkDisattivaTastiRapidi", "VBTouch_Screen", vero_falso)

    End Sub
    ''' <summary>
    ''' The state is passed as "True" or "False" along with the key "Solvorio".
    ''' </summary>
    Private Sub chkMostraSoloTotDoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkMostraSoloTotDoc.Click
        Dim vero_falso As String
        If chkMostraSoloTotDoc.Checked = True Then
            vero_falso = True
        Else
            vero_falso = False
        End If
        _Agg_StampaTipoReport("Solvorio", vero_falso)
    End Sub
    ''' <summary>
    ''' Passes "True" or "False" to the company-header setting.
    ''' </summary>
    Private Sub chkVisIntestazioneAzienda_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkVisIntestazioneAzienda.Click
        Dim vero_falso As String
        If chkVisIntestazioneAzienda.Checked = True Then
            vero_falso = True
        Else
            vero_falso = False
        End If
        _Agg_bitVisIntestazioneAziendaInVB(vero_falso)
    End Sub
    ''' <summary>
    ''' Passes "True" or "False" to the setting for VAT-inclusive totals on printed receipts.
    ''' </summary>
    Private Sub chkNonVisTotIvatiInStampa_Click(ByVal sender As Object, ByVal e As EventArgs) Handles chkNonVisTotIvatiInStampa.Click
        Dim vero_falso As String
        If chkNonVisTotIvatiInStampa.Checked = True Then
            vero_falso = True
        Else
            vero_falso = False
        End If
        _Agg_MostraTotIvatiInStampaVB(vero_falso)
    End Sub


End Class
