''' <summary>
''' Adds or renames a category or subcategory row for the current company, picking the operation
''' from the caller-set subScelta string. Callers set subScelta, call InsSottoCateg or ModificaNodo
''' to supply the target ID, and then show the form. On confirm, one parameterized INSERT or UPDATE
''' runs on a new connection and the dialog closes. The public fields are the only state shared
''' between those setup calls and the click handler, so they must be set before the user confirms.
''' </summary>
Public Class InCateg_SottoCateg

    ''' <summary>
    ''' Compared with = to four exact literals in btnConferma_Click; any other value, Nothing
    ''' included, saves nothing and only closes the form.
    ''' </summary>
    Public subScelta As String
    Public strtipologiaNodo As String
    Public intCategoria As Integer
    Public intMod As Integer
    ''' <summary>
    ''' Only the InsSottocategoria branch reads intCategoria, as the parent category ID of the new
    ''' row.
    ''' </summary>
    Public Sub InsSottoCateg(intIDCatg As Integer)
        intCategoria = intIDCatg
    End Sub
    ''' <summary>
    ''' intMod is used as IDcategorie under ModCategoria and as IDSottoCategoria under
    ''' ModSottcategoria, so the ID given must match the chosen subScelta.
    ''' </summary>
    Public Sub ModificaNodo(intIDMod As Integer, tipologiaNodo As String)
        strtipologiaNodo = tipologiaNodo
        intMod = intIDMod
    End Sub

    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        If subScelta = "InsCategoria" Then
            ' The insert branches stop here and keep the form open when Len2 reports zero length;
            ' the rename branches run no such check.
            If Len2(txtDescrizione.Text) = 0 Then
                MessageBox.Show("ATTENZIONE: Inserire la Categoria!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtDescrizione.Focus()
                Exit Sub
            End If
            Dim strCateg As String
            ' Trim strips outer spaces, so "  Food " is stored as "Food".
            strCateg = Trim(txtDescrizione.Text)
            Dim queryInsClienti As String = "INSERT INTO CATEGORIE ([categoria], [IDAzienda]) VALUES (@categoria, @IDAzienda) "
            ' Using disposes the connection even when Open or ExecuteNonQuery throws; the Catch
            ' only shows the message.
            Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                Dim command As New SqlClient.SqlCommand(queryInsClienti, conn)
                command.Parameters.AddWithValue("@categoria", strCateg)
                command.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
                Try
                    conn.Open()
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    conn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using
        End If
        If subScelta = "InsSottocategoria" Then
            If Len2(txtDescrizione.Text) = 0 Then
                MessageBox.Show("ATTENZIONE: Inserire la Sottocategoria!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                txtDescrizione.Focus()
                Exit Sub
            End If
            Dim strDescrSottoCateg As String
            strDescrSottoCateg = Trim(txtDescrizione.Text)
            Dim queryInsClienti As String = "INSERT INTO SOTTOCATEGORIE ([IDcategorie], [SottoCategoria]) VALUES (@IDcategorie, @SottoCategoria) "
            Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                Dim command As New SqlClient.SqlCommand(queryInsClienti, conn)
                command.Parameters.AddWithValue("@IDcategorie", intCategoria)
                command.Parameters.AddWithValue("@SottoCategoria", strDescrSottoCateg)
                Try
                    conn.Open()
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    conn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using
        End If
        If subScelta = "ModCategoria" Then
            Dim strCateg As String
            strCateg = Trim(txtDescrizione.Text)

            ' This also writes intIDAziendaCorrente into the row, replacing whatever IDAzienda it
            ' held.
            Dim sqlText2 As String = "UPDATE CATEGORIE SET [categoria] = @categoria ,[IDAzienda] = @IDAzienda WHERE IDcategorie = @IDcategorie"

            Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                Dim command As New SqlClient.SqlCommand(sqlText2, conn)
                command.Parameters.AddWithValue("@categoria", strCateg)
                command.Parameters.AddWithValue("@IDAzienda", intIDAziendaCorrente)
                command.Parameters.AddWithValue("@IDcategorie", intMod)

                Try
                    conn.Open()
                    ' The row count goes only to the console; an ID that matches no row gives 0
                    ' and shows no message.
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    conn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using
        End If
        ' The literal must match the caller's string exactly as spelled here.
        If subScelta = "ModSottcategoria" Then
            Dim strDescrSottoCateg As String
            strDescrSottoCateg = Trim(txtDescrizione.Text)

            Dim sqlText2 As String = "UPDATE SOTTOCATEGORIE SET [SottoCategoria] = @SottoCategoria  WHERE IDSottoCategoria = @IDSottoCategoria"
            Using conn As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                Dim command As New SqlClient.SqlCommand(sqlText2, conn)
                command.Parameters.AddWithValue("@SottoCategoria", strDescrSottoCateg)
                command.Parameters.AddWithValue("@IDSottoCategoria", intMod)

                Try
                    conn.Open()
                    Dim rowsAffected As Integer = command.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    conn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using
        End If
        ' Reached after every branch, even after a caught database error, so the dialog closes
        ' whether or not the save succeeded.
        Me.Close()
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub
End Class
