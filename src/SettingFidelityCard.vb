Imports System.Data.Odbc
Imports Bukimedia.PrestaSharp.Extensions
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports Bukimedia.PrestaSharp.Factories

''' <summary>
''' Loads three loyalty-scheme values from TAB_PARAMETRI into text boxes when the form opens,
''' filters keystrokes so the boxes take only numeric input, and writes all three back with one
''' parameterized UPDATE on save. The two amounts are shown with SQL_intNumDecPrz decimals and the
''' point count with none. Saving first checks that each box is non-empty, then converts and sends
''' the values. The UPDATE has no WHERE clause, so it sets these columns on every row of the table.
''' </summary>
Public Class SettingFidelityCard
#Region "Load"

    Private Sub SettingFidelityCard_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Me.Icon = VariabiliGlobali.IconaProgramma



        Dim ImportoPerPunto As Decimal = VariabiliGlobali.cl._sqlScalar_dec("SELECT ImportoPerPunto FROM TAB_PARAMETRI")
        ' FormatNumber applies the shared decimal count, so 1 with two decimals shows as "1,00" or
        ' "1.00", depending on the machine's culture.
        txtImportoPerPunto.Text = FormatNumber(ImportoPerPunto, ModSQL_TabParametri.SQL_intNumDecPrz)

        Dim ImportoDaRiscattare As Decimal = VariabiliGlobali.cl._sqlScalar_dec("SELECT ImportoDaRiscattare FROM TAB_PARAMETRI")
        txtImportoPremio.Text = FormatNumber(ImportoDaRiscattare, ModSQL_TabParametri.SQL_intNumDecPrz)

        Dim NumPuntiPerPremio As Integer = VariabiliGlobali.cl._sqlScalar_int("SELECT NumPuntiPerPremio FROM TAB_PARAMETRI", Nothing)
        txtPuntiPerPremio.Text = FormatNumber(NumPuntiPerPremio, 0, GroupDigits:=TriState.False)


    End Sub

#End Region

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub txtImportoPerPunto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImportoPerPunto.KeyPress

        Dim key As Short = Asc(e.KeyChar)

        ' Keeps digits, Backspace, comma (44), period (46) and the control codes for Ctrl+C (3),
        ' Ctrl+V (22) and Ctrl+X (24); any other character below '0' is reduced to 0.
        If key < Keys.D0 And key <> 24 And key <> Keys.Back And key <> 44 And key <> 46 And key <> 3 And key <> 22 Then
            key = 0

        ElseIf key > Keys.D9 Then
            key = 0

        End If

        ' A period is rewritten as a comma, so either key types a comma: pressing "." after "12"
        ' gives "12,".
        If e.KeyChar = "." Then
            key = 44
        End If

        ' Allows only one decimal separator: a second comma or period is reduced to 0 once the
        ' text already holds a comma.
        If key = 44 And txtImportoPerPunto.Text.IndexOf(",") >= 0 Then
            key = 0
        End If

        ' Ctrl+V goes through only when the clipboard text passes IsNumeric, so pasting "abc" is
        ' reduced to 0.
        If key = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                key = 0
            End If
        End If

        ' Any key reduced to 0 reaches the box as Chr(0) in place of the typed character.
        e.KeyChar = Chr(key)

    End Sub

    ''' <summary>
    ''' Applies the same filter as the per-point amount, but checks this box's own text for an
    ''' existing comma.
    ''' </summary>
    Private Sub txtImportoPremio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtImportoPremio.KeyPress
        Dim key As Short = Asc(e.KeyChar)

        If key < Keys.D0 And key <> 24 And key <> Keys.Back And key <> 44 And key <> 46 And key <> 3 And key <> 22 Then
            key = 0

        ElseIf key > Keys.D9 Then
            key = 0

        End If

        If e.KeyChar = "." Then
            key = 44
        End If

        If key = 44 And txtImportoPremio.Text.IndexOf(",") >= 0 Then
            key = 0
        End If

        If key = 22 Then
            If Not IsNumeric(My.Computer.Clipboard.GetText) Then
                key = 0
            End If
        End If

        e.KeyChar = Chr(key)

    End Sub

    Private Sub txtPuntiPerPremio_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPuntiPerPremio.KeyPress
        ' The point count accepts digits and control keys only. It rejects other keys through
        ' Handled rather than by rewriting the character, so it allows no comma and has no
        ' clipboard check.
        If Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then

            e.Handled = True

        End If
    End Sub


    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        ' Checks the fields in screen order. The first empty one shows a warning, takes focus and
        ' stops the save.
        If VerificaLunghezzaNulla.Len2(txtImportoPerPunto.Text) = 0 Then
            MessageBoxAutoClose.Show("ATTENZIONE: Inserire un valore nel campo Importo per punto.", "Attenzione")
            txtImportoPerPunto.Focus()
            Exit Sub
        End If
        If VerificaLunghezzaNulla.Len2(txtPuntiPerPremio.Text) = 0 Then
            MessageBoxAutoClose.Show("ATTENZIONE: Inserire un valore nel campo Punti per premio.", "Attenzione")
            txtPuntiPerPremio.Focus()
            Exit Sub
        End If
        If VerificaLunghezzaNulla.Len2(txtImportoPremio.Text) = 0 Then
            MessageBoxAutoClose.Show("ATTENZIONE: Inserire un valore nel campo Importo da riscattare.", "Attenzione")
            txtImportoPremio.Focus()
            Exit Sub
        End If

        Try


            Dim query As String = "UPDATE TAB_PARAMETRI SET [ImportoPerPunto] = @ImportoPerPunto" &
                                        " ,[ImportoDaRiscattare] = @ImportoDaRiscattare" &
                                        " ,[NumPuntiPerPremio] = @NumPuntiPerPremio"

            ' The Using block closes the connection even when the command throws. The Catch below
            ' reports the error.
            Using connection As New SqlConnection(DB_connessione.GetConnectionString)
                Dim command As New SqlCommand(query, connection)
                ' Convert.ToDecimal parses with the current culture, so "2,50" reads as two and a
                ' half only where the comma is the decimal separator.
                command.Parameters.AddWithValue("@ImportoPerPunto", Convert.ToDecimal(txtImportoPerPunto.Text))
                ' The point count is sent as raw text, so SQL Server performs the conversion.
                command.Parameters.AddWithValue("@NumPuntiPerPremio", txtPuntiPerPremio.Text)
                command.Parameters.AddWithValue("@ImportoDaRiscattare", Convert.ToDecimal(txtImportoPremio.Text))
                connection.Open()
                ' Now, execute the query.
                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                ' The affected-row count is only written to the console and is never checked.
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
                ' Close connection.
                connection.Close()
            End Using

            MessageBoxAutoClose.Show("Impostazioni aggiornate correttamente.", "Attenzione")
        Catch ex As Exception
            MessageBox.Show("Errore durante l'aggiornamento" + vbCrLf + ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The box being edited turns yellow on focus and white again when it loses focus.
    ''' </summary>
    Private Sub txtImportoPerPunto_GotFocus(sender As Object, e As EventArgs) Handles txtImportoPerPunto.GotFocus
        VariabiliGlobali.YellowColor(txtImportoPerPunto)
    End Sub
    Private Sub txtImportoPerPunto_LostFocus(sender As Object, e As EventArgs) Handles txtImportoPerPunto.LostFocus
        VariabiliGlobali.WhiteColor(txtImportoPerPunto)
    End Sub
    Private Sub txtPuntiPerPremio_GotFocus(sender As Object, e As EventArgs) Handles txtPuntiPerPremio.GotFocus
        VariabiliGlobali.YellowColor(txtPuntiPerPremio)
    End Sub
    Private Sub txtPuntiPerPremio_LostFocus(sender As Object, e As EventArgs) Handles txtPuntiPerPremio.LostFocus
        VariabiliGlobali.WhiteColor(txtPuntiPerPremio)
    End Sub
    Private Sub txtImportoPremio_GotFocus(sender As Object, e As EventArgs) Handles txtImportoPremio.GotFocus
        VariabiliGlobali.YellowColor(txtImportoPremio)
    End Sub
    Private Sub txtImportoPremio_LostFocus(sender As Object, e As EventArgs) Handles txtImportoPremio.LostFocus
        VariabiliGlobali.WhiteColor(txtImportoPremio)
    End Sub

End Class
