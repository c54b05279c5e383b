Imports System.Data.SqlClient

''' <summary>
''' Load and save each act only when exactly one of the shared flags ModificaMemo and NuovaMemo is
''' True; otherwise the fields stay cleared and OK closes without writing anything.
''' </summary>
Public Class NuovaNota

    Private Sub NuovaNota_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Icon = IconaProgramma()

        ' Reset first so that values from an earlier use of the dialog never carry over; the edit
        ' branch below then overwrites them.
        PulisciCampi()

        If ModificaMemo = True And NuovaMemo = False Then

            ' The filter is appended to the query as text, and intElementoSel must hold a value
            ' Convert.ToInt32 accepts, since it is read as the note's IDMemo.
            Dim dsMemo As DataSet = SQL_DSTabMemo(" AND IDMemo = " & Convert.ToInt32(intElementoSel))

            ' Each matching row overwrites the controls, so with several rows the last one wins;
            ' with none, the cleared fields remain.
            For i As Integer = 0 To dsMemo.Tables(0).Rows.Count - 1
                Dim dtMemo As Date? = ToNullableDate(dsMemo.Tables(0).Rows(i)("Data"))

                ' A NULL Data falls back to today's date.
                If dtMemo.HasValue Then
                    dteDataMemo.Value = dtMemo.Value
                Else
                    dteDataMemo.Value = Date.Today
                End If
                txtMemo.Text = SafeText(dsMemo.Tables(0).Rows(i)("Memo"))
                ' DBNull is tested first because Convert.ToBoolean throws on it, so a NULL flag
                ' counts as not done.
                If dsMemo.Tables(0).Rows(i)("NotaEseguita") IsNot DBNull.Value AndAlso Convert.ToBoolean(dsMemo.Tables(0).Rows(i)("NotaEseguita")) Then
                    opzEseguito.Checked = True
                Else
                    opzEseguito.Checked = False
                End If
            Next

        ElseIf ModificaMemo = False And NuovaMemo = True Then

            dteDataMemo.Value = Date.Today

            Me.ActiveControl = txtMemo

        End If

    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

        Try
            If ModificaMemo = True And NuovaMemo = False Then
                ModificaNota()
            ElseIf ModificaMemo = False And NuovaMemo = True Then
                InserisciNota()
            End If

            ' Setting DialogResult lets a caller that opened the form with ShowDialog tell a save
            ' from a cancel.
            DialogResult = DialogResult.OK

            Me.Close()

        Catch ex As Exception

            MessageBox.Show("Errore salvataggio nota:" & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the shared note values strMemo, DataMemo and opzNotaEseguita as well as the controls.
    ''' </summary>
    Public Sub PulisciCampi()
        strMemo = Nothing
        DataMemo = Nothing
        opzNotaEseguita = Nothing
        txtMemo.Clear()
        opzEseguito.Checked = False
        dteDataMemo.Value = Date.Today
    End Sub

    Public Sub InserisciNota()
        Try
            Dim abilitato As Boolean = opzEseguito.Checked
            ' Taking .Date drops the time of day, so a pick of 14:35 on some day is stored as
            ' midnight of that day.
            Dim dataPromemoria As Date? = dteDataMemo.Value.Date

            Dim sql As String =
            "INSERT INTO TabMemo ([Memo], [Data], [NotaEseguita], [IDAzienda]) " &
            "VALUES (@Memo, @Data, @NotaEseguita, @IDAzienda)"

            Using cn As New SqlConnection(DB_connessione.GetConnectionString), cmd As New SqlCommand(sql, cn)
                cmd.Parameters.Add("@Memo", SqlDbType.NVarChar).Value = SafeText(txtMemo.Text)
                cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = dataPromemoria
                cmd.Parameters.Add("@NotaEseguita", SqlDbType.Bit).Value = abilitato
                ' New notes are tied to the current company; ModificaNota leaves IDAzienda as it
                ' was.
                cmd.Parameters.Add("@IDAzienda", SqlDbType.Int).Value = intIDAziendaCorrente
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using

        Catch ex As Exception
            ' Errors are shown here and then rethrown, so the Try in OK_Button_Click sees
            ' them.
            Dim errore As String = "Errore in InserisciNota:" & vbCrLf & ex.Message
            MessageBox.Show(errore, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Throw
        End Try
    End Sub

    Public Sub ModificaNota()

        Try

            Dim abilitato As Boolean = opzEseguito.Checked
            Dim dataPromemoria As Date? = dteDataMemo.Value.Date

            Dim sql As String = "UPDATE TabMemo SET [Memo] = @Memo, [Data] = @Data, [NotaEseguita] = @NotaEseguita " &
                        "WHERE IDMemo = @IDMemo"

            Using cn As New SqlConnection(DB_connessione.GetConnectionString), cmd As New SqlCommand(sql, cn)
                cmd.Parameters.Add("@Memo", SqlDbType.NVarChar).Value = SafeText(txtMemo.Text)
                cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = dataPromemoria
                cmd.Parameters.Add("@NotaEseguita", SqlDbType.Bit).Value = abilitato
                ' Updates by IDMemo alone, using the same intElementoSel the load step read the
                ' note from.
                cmd.Parameters.Add("@IDMemo", SqlDbType.Int).Value = Convert.ToInt32(intElementoSel)
                cn.Open()
                cmd.ExecuteNonQuery()
            End Using

        Catch ex As Exception
            Dim errore As String = "Errore in ModificaNota:" & vbCrLf & ex.Message
            MessageBox.Show(errore, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Throw
        End Try

    End Sub

End Class
