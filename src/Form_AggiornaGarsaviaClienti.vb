Imports System.Data.SqlClient
Public Class Form_AggiornaGarsaviaClienti
    ''' <summary>
    ''' Holds the IDAnagrafica values to update. The form never adds to it, so items must be added
    ''' before Load, where the count is shown. Each item is converted to a string for the WHERE
    ''' clause.
    ''' </summary>
    Public CollElemSelezionati As New Collection
    Private Sub Form_AggiornaDatiProdotto_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub Form_AggiornaDatiProdotto_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblClienteSelezionati.Text = "Clienti selezionati:  " & CollElemSelezionati.Count
    End Sub

    Private Sub btnbtnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        Try
            ' Nothing is written unless the user answers Yes.
            If MessageBox.Show("Procedere con l'aggiornamento delle " & CollElemSelezionati.Count & " voci selezionate?", "Aggiornamento Garsavia", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Me.Cursor = Cursors.WaitCursor


                Attendere.Show()
                Dim IDOrigine As Boolean
                Dim valore As Decimal
                ' IDOrigine just mirrors the checkbox and becomes bitAttivaGarsavia for every row.
                If ckboxAttivaGarsavia.Checked = True Then
                    IDOrigine = True
                ElseIf ckboxAttivaGarsavia.Checked = False Then
                    IDOrigine = False
                End If

                ' An empty field sets the amount to 0. Any other text is converted implicitly to
                ' Decimal, and a conversion error jumps to the Catch.
                If Len2(txtGarsavia.Text) = 0 Then
                    valore = 0
                Else
                    valore = txtGarsavia.Text
                End If

                ' Every selected customer gets the same amount and flag. Each row uses its own
                ' command and connection, with no shared transaction, so rows updated before an
                ' error keep their new values.
                For Each elem In CollElemSelezionati
                    Dim sqlString As String = "UPDATE ANAGRAFICA SET [Garsavia] = @Garsavia ,[bitAttivaGarsavia] = @bitAttivaGarsavia  WHERE IDAnagrafica = @IDAnagrafica"
                    Dim Cmd As SqlCommand = cl._command_for_SqlCommand(sqlString)

                    Cmd.Parameters.AddWithValue("@Garsavia", valore)
                    Cmd.Parameters.AddWithValue("@bitAttivaGarsavia", IDOrigine)
                    Cmd.Parameters.AddWithValue("@IDAnagrafica", Convert.ToString(elem))

                    Cmd.Connection.Open()
                    Try
                        Cmd.ExecuteNonQuery()
                    Finally
                        Cmd.Connection.Close()
                    End Try

                Next

                Me.Cursor = Cursors.Default
                Attendere.Close()
                MessageBox.Show("Operazione terminata", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Attendere.Close()
            MessageBox.Show(ex.Message, "Aggiornamento Garsavia", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Private Sub txtGarsavia_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGarsavia.KeyPress
        Dim s As Int16 = Asc(e.KeyChar)
        ' Only digits and the listed codes pass; anything else becomes 0. For example, "A" (65) is
        ' above Keys.D9 and is rejected.
        If s < Keys.D0 And s <> 24 And s <> 8 And s <> 44 And s <> 46 _
            And s <> 3 And s <> 22 Then
            s = Nothing
        ElseIf s > Keys.D9 Then
            s = Nothing
        End If
        'convertire il punto in virgola, in modo da poter inserire nel campo solo il separatore decimale italiano
        If e.KeyChar = "." Then
            s = 44
        End If
        'inserimento di una sola virgola
        If s = 44 And txtGarsavia.Text.IndexOf(",") >= 0 Then
            s = Nothing
        End If
        ' A paste is kept only if the clipboard text is numeric and adds no second comma to the
        ' text that stays outside the selection.
        If s = 22 Then
            Dim sTesto As String = My.Computer.Clipboard.GetText
            If IsNumeric(sTesto) = False OrElse (sTesto.IndexOfAny(New Char() {","c, "."c}) >= 0 AndAlso txtGarsavia.Text.Remove(txtGarsavia.SelectionStart, txtGarsavia.SelectionLength).IndexOf(",") >= 0) Then
                s = Nothing
            End If

        End If
        e.KeyChar = Chr(s)
    End Sub
    Private Sub txtGarsavia_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGarsavia.Validated
        ' A dot is read as the decimal comma only when the text has no comma yet, so a pasted "12.5"
        ' becomes 12,5 while a formatted "1.234,50" keeps its thousands separator.
        Dim temp As String = If(txtGarsavia.Text.IndexOf(",") < 0, txtGarsavia.Text.Replace(".", ","), txtGarsavia.Text)

        Dim importo As Decimal
        ' An empty field or a lone comma becomes 0, so the box always ends up holding a formatted
        ' number.
        If Len2(txtGarsavia.Text) = 0 Then
            importo = 0
        ElseIf txtGarsavia.Text = "," Then
            importo = 0
        Else
            importo = temp
        End If

        txtGarsavia.Text = FormatNumber(importo, SQL_intNumDecTotDoc)

    End Sub
End Class
