Imports System.Management
Imports Microsoft.Win32


Partial Public Class Form_Agenti
    Inherits System.Windows.Forms.Form


    'Pulsante Visualizza documento
    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        ' Nothing can be opened from an empty list, and an agent is needed because the list is
        ' reloaded by its ID afterwards.
        If dgElencoDoc.RowCount = 0 Then Exit Sub

        If Len2(txtIDAgente.Text) = 0 Then
            MessageBox.Show("Selezionare l'agente!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Dim col As Integer
        Dim row As Integer

        Dim intIDDoc As Integer
        Dim intTipoDoc As Integer

        col = dgElencoDoc.CurrentCell.ColumnIndex
        row = dgElencoDoc.CurrentRow.Index

        intIDDoc = CType(dgElencoDoc.Item("IDDocumento", row).Value, Integer)
        intTipoDoc = CType(dgElencoDoc.Item("TipoDocumento", row).Value, Integer)

        ' A document opens only when the current cell is in column 1.
        If col = 1 Then

            Dim lngIndice As Integer

            ' Saved before the reload, which rebuilds the rows, so the same row can be highlighted
            ' again afterwards.
            lngIndice = dgElencoDoc.CurrentRow.Index

            VisualizzaDoc(intTipoDoc, intIDDoc)

            FiltraElencoDocumentiXIDAnagrafica(CInt(txtIDAgente.Text))

            If dgElencoDoc.RowCount = 0 Then Exit Sub
            dgElencoDoc.Rows(0).Selected = False
            dgElencoDoc.Rows(lngIndice).Selected = True

        End If

    End Sub

    Private Sub txtCodFiscale_TextChanged(sender As Object, e As EventArgs) Handles txtCodFiscale.TextChanged
    End Sub
    Sub filldatasetandview(ByVal _IDAgente As Integer)
        Dim ds As New DataSet
        Dim dv As DataView
        Dim i As Integer
        Dim posizione As Integer
        Dim SQL As String
        Dim nRecord As Integer


        SQL = "SELECT IDAnagrafica FROM ANAGRAFICA WHERE TipoContatto = '3' ORDER BY DescrizioneNominativo"
        ds = cl._DataSet(SQL, "ANAGRAFICA")

        dv = New DataView(ds.Tables("ANAGRAFICA"))

        ' Moving this manager's position moves the text box binding, so txtIDAgente.Text follows
        ' it.
        cm = Me.BindingContext.Item(dv)


        ' With an ID, the loop finds its row index. If the ID appears more than once, the last
        ' match wins. If it is absent, posizione stays 0, which is the first agent.
        If _IDAgente <> 0 Then

            nRecord = ds.Tables("ANAGRAFICA").Rows.Count - 1

            For i = 0 To nRecord
                If ds.Tables("ANAGRAFICA").Rows(i)("IDAnagrafica") = _IDAgente Then
                    posizione = i
                End If
            Next

        Else
            posizione = cm.Position

        End If

        visPosizioneCorrente(posizione)

        bindfields(dv)
    End Sub

    Sub bindfields(ByVal dv As DataView)
        txtIDAgente.DataBindings.Clear()
        txtIDAgente.DataBindings.Add("text", dv, "IDAnagrafica")
    End Sub

    Sub visPosizioneCorrente(ByVal nPosRecord As Integer)
        cm.Position = nPosRecord
        ' Shows a one-based position: index 4 with lblNumRec showing 12 gives "5     di    12".
        txtPosRec.Text = cm.Position + 1 & "     di    " & lblNumRec.Text
    End Sub

    Private Sub btnLast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLast.Click

        ' When no agent is bound yet, the first click loads the list. Later clicks reuse the
        ' existing manager.
        If Len2(txtIDAgente.Text) = 0 Then
            filldatasetandview(0)
        End If

        cm.Position = cm.Count - 1
        visPosizioneCorrente(cm.Position)

        ' The ID is taken from the text box because its binding already reflects the new position.
        If Len2(txtIDAgente.Text) <> 0 Then
            intIDAgente = Convert.ToInt32(txtIDAgente.Text)
            PulisciCampi()
            FIltraDatiAgente(intIDAgente)
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click

        If Len2(txtIDAgente.Text) = 0 Then
            filldatasetandview(0)
        End If

        cm.Position = cm.Position + 1
        visPosizioneCorrente(cm.Position)

        If Len2(txtIDAgente.Text) <> 0 Then
            intIDAgente = Convert.ToInt32(txtIDAgente.Text)
            PulisciCampi()
            FIltraDatiAgente(intIDAgente)
        End If
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click

        If Len2(txtIDAgente.Text) = 0 Then
            filldatasetandview(0)
        End If

        cm.Position = cm.Position - 1
        visPosizioneCorrente(cm.Position)

        If Len2(txtIDAgente.Text) <> 0 Then
            intIDAgente = Convert.ToInt32(txtIDAgente.Text)
            PulisciCampi()
            FIltraDatiAgente(intIDAgente)
        End If
    End Sub

    Private Sub btnFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFirst.Click

        If Len2(txtIDAgente.Text) = 0 Then
            filldatasetandview(0)
        End If

        cm.Position = 0
        visPosizioneCorrente(cm.Position)

        If Len2(txtIDAgente.Text) <> 0 Then
            intIDAgente = Convert.ToInt32(txtIDAgente.Text)
            PulisciCampi()
            FIltraDatiAgente(intIDAgente)
        End If
    End Sub
End Class
