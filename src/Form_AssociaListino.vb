Imports System.Data.SqlClient

Public Class Form_AssociaListino

    Public CollElemSelezionati As New Collection

    Private Sub Form_AssociaListino_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed


    End Sub

    Private Sub Form_AssociaListino_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        lblClienteSelezionati.Text = "Clienti selezionati:  " & CollElemSelezionati.Count
        PopolaCmbListino()

    End Sub
    Public Sub PopolaCmbListino()

        Dim blnAbilitato As Boolean = True
        Dim strSQL As String

        ' VB turns the Boolean into the text True inside the quotes. The list is ordered by
        ' IDAzienda, then IDListino.
        strSQL = "SELECT Descrizione, IDListino FROM TabListiniDescrizione WHERE ID > '0'  AND abilitato = '" & blnAbilitato & "' ORDER BY IDAzienda, IDListino"
        Dim ds As DataSet = New DataSet
        ds = cl._DataSet(strSQL, "TabListiniDescrizione")

        ' DisplayMember and ValueMember repeat the designer values after binding the table.
        cmbListino.DataSource = ds.Tables("TabListiniDescrizione")
        cmbListino.DisplayMember = "Descrizione"
        cmbListino.ValueMember = "IDListino"

    End Sub

    Private Sub btnbtnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click

        Try

            ' Nothing is written unless the user answers Yes.
            If MessageBox.Show("Procedere con l'aggiornamento delle " & CollElemSelezionati.Count & " voci selezionate?", "Aggiornamento Listino", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = vbYes Then

                Cursor = Cursors.WaitCursor

                Attendere.Show()

                Dim IDListino As Integer

                ' With no selection, IDListino 1 is used.
                If cmbListino.SelectedValue = Nothing Then
                    IDListino = 1
                Else
                    IDListino = cmbListino.SelectedValue
                End If

                ' Each customer gets its own command and its own connection open and close, with
                ' no shared transaction. If one update throws, the earlier customers stay updated
                ' and the remaining ones are skipped.
                For Each ElemSelezionato In CollElemSelezionati


                    'AGGIORNA SU GESTIONALE
                    Dim strSQLUpdateCliente As String = "UPDATE ANAGRAFICA SET [Listino] = @Listino  WHERE IDAnagrafica = @IDAnagrafica"

                    Dim sqlCommand As SqlCommand = cl._command_for_SqlCommand(strSQLUpdateCliente)
                    sqlCommand.Parameters.AddWithValue("@Listino", IDListino)
                    sqlCommand.Parameters.AddWithValue("@IDAnagrafica", Convert.ToString(ElemSelezionato))
                    sqlCommand.Connection.Open()
                    Try

                        sqlCommand.ExecuteNonQuery()

                    Finally
                        sqlCommand.Connection.Close()
                    End Try

                Next

                Cursor = Cursors.Default

                Attendere.Close()

                MessageBox.Show("Operazione terminata", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Close()

            End If

        Catch ex As Exception

            ' On error the cursor and the wait window are restored and the error is shown. The
            ' form stays open.
            Cursor = Cursors.Default

            Attendere.Close()

            MessageBox.Show(ex.Message, "Aggiornamento Listino", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub


End Class
