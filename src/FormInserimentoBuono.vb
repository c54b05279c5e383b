Imports System.Data.SqlClient

Partial Public Class frmInsBuono
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Double-clicking a row acts on the clicked column: the delete column removes the voucher, and
    ''' the expiry-date column edits its date. A grid with no rows does nothing.
    ''' </summary>
    Private Async Sub dgElencoBuoniCliente_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgElencoBuoniCliente.CellDoubleClick
        If dgElencoBuoniCliente.Rows.Count <> 0 AndAlso e.RowIndex >= 0 Then
            Dim Riga As Integer = e.RowIndex
            Dim ColCorrente As Integer = e.ColumnIndex
            Dim Id As Integer
            ' A row with no voucher ID gets Id 0, and every query and update below runs with that
            ' 0.
            If Not IsDBNull(dgElencoBuoniCliente.Item("colIDBuono", Riga).Value) Then
                Id = dgElencoBuoniCliente.Item("colIDBuono", Riga).Value
            Else
                Id = 0
            End If

            'Elimina
            If dgElencoBuoniCliente.Rows(Riga).Cells("colElimina").ColumnIndex = ColCorrente Then
                If MessageBox.Show("Vuoi eliminare il buono selezionato?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                    ' Counts the document detail rows linked to this voucher, so the user gets a
                    ' second warning only when some document actually uses it.
                    If cl._sqlScalar_int("SELECT COUNT(*) FROM TabDocumenti_Dettaglio WHERE IDBuono = '" & Id & "'", Nothing) > 0 Then
                        If MessageBox.Show("Attenzione, il buono è utilizzato nei documenti, vuoi eliminarlo comunque?", My.Application.Info.Title, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
                            Exit Sub
                        End If
                    End If
                    Try
                        SQL_DeleteBuono(Id)
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, My.Application.Info.Title, MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End Try
                    ' The grid row is removed only after the database delete has returned, so the
                    ' grid and the table stay in step.
                    dgElencoBuoniCliente.Rows.RemoveAt(Riga)

                    ' The owning voucher-management form, when it is the owner, re-filters its own
                    ' list to reflect the deletion.
                    If Me.Owner.Name = "frmGestioneBuoni" Then CType(Me.Owner, frmGestioneBuoni).FIltraElencoBuoni()

                    ' Leaves here so a delete never falls through into the expiry-date handling.
                    ' If the user answers No to the first prompt, the column check below fails and
                    ' nothing changes.
                    Exit Sub
                End If
            End If

            Dim Data As String
            If Not IsDBNull(dgElencoBuoniCliente.Item("colDataScadenzaBuono", Riga).Value) Then
                Data = dgElencoBuoniCliente.Item("colDataScadenzaBuono", Riga).Value
            Else
                Data = ""
            End If
            If dgElencoBuoniCliente.Rows(Riga).Cells("colDataScadenzaBuono").ColumnIndex = ColCorrente Then 'Data Scadena
                Dim SelezionaData As New SelezionaData()
                SelezionaData.Owner = Me
                ' The clear button is offered only when the row already has a date to remove.
                If Len2(Data) <> 0 Then
                    SelezionaData.btnCancella.Visible = True
                End If
                SelezionaData.ShowDialog()

                Dim strDtScad As String = SelezionaData.data
                SelezionaData.Dispose()
                ' The dialog's "esci" value leaves both the cell and the database untouched. Any
                ' other value, including an empty string, is written to both.
                If strDtScad <> "esci" Then
                    dgElencoBuoniCliente.Item("colDataScadenzaBuono", Riga).Value = strDtScad
                    SQL_UPDATE_DataScadenza(Id, strDtScad)
                    If Me.Owner.Name = "frmGestioneBuoni" Then CType(Me.Owner, frmGestioneBuoni).FIltraElencoBuoni()

                End If

            End If
        End If

    End Sub
End Class


Module ModProcedureBuono

    ''' <summary>
    ''' Sums the non-voucher lines (IDBuono 0) of every document using this voucher and subtracts
    ''' the credit from that sum. For example, credit 50 and lines totalling 30 give (50 − 30) × −1
    ''' = −20.
    ''' </summary>
    Function CalcolaResiduoBuono(ByVal intIDBuono As Integer, Optional intIDDocumentoInModifica As Integer = 0) As Decimal
        Dim intIDDocumento As Integer
        Dim strWhere As String
        ' A nonzero document ID leaves that document out of the sum, so a document being edited is
        ' not counted against the voucher.
        If intIDDocumentoInModifica <> 0 Then
            strWhere = " AND IDDocumento <> '" & intIDDocumentoInModifica & "'"
        Else
            strWhere = Nothing
        End If


        Dim dblTotBuono As Decimal = cl._sqlScalar_dec("SELECT TotaleCredito FROM TabRegBuonoAcquisti WHERE IDBuono = '" & intIDBuono & "'")
        Dim dblTotBuonoUtilizzato, dblUtilizzoBuono As Decimal
        Dim cmd As SqlCommand = cl._command_for_SqlDataReader("SELECT IDDocumento FROM TabDocumenti_Dettaglio WHERE IDBuono = '" & intIDBuono & "'" & strWhere, Nothing, Nothing, 0)

        Dim dr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.CloseConnection)

        While dr.Read
            intIDDocumento = dr("IDDocumento")
            dblUtilizzoBuono = cl._sqlScalar_dec("SELECT SUM(TotaleImponibile) as TotaleImponibile FROM TabDocumenti_Dettaglio WHERE IDBuono = '0' AND IDDocumento = '" & intIDDocumento & "'")
            dblTotBuonoUtilizzato += dblUtilizzoBuono
        End While
        dr.Close()

        ' The sign is flipped: the result is the amount used minus the credit, not the credit
        ' minus the amount used.
        Return (dblTotBuono - dblTotBuonoUtilizzato) * -1
    End Function
    Public Sub SQL_DeleteBuono(intIDBuono As Integer)
        Dim strSql As String
        ' The barcode must be read before the voucher row is deleted below, because it can no
        ' longer be found afterwards.
        Dim strBarcode As String = cl.sqlScalar_str("SELECT Barcode FROM TabRegBuonoAcquisti WHERE IDBuono ='" & intIDBuono & "'")
        ' Each of the two deletes runs in its own Try. A failure of the barcode delete is only
        ' written to the console; a failure of the voucher delete is also passed to the caller.
        Try
            Dim sqlConnection1 As New SqlConnection(DB_connessione.GetConnectionString())
            sqlConnection1.Open()
            strSql = "DELETE FROM BARCODE_VARIANTI  WHERE Barcode = @Barcode"
            Dim cmd2 As SqlCommand = New SqlCommand(strSql, sqlConnection1)
            ' When the voucher has no barcode, an empty string is passed instead of Nothing.
            cmd2.Parameters.AddWithValue("@Barcode", If(strBarcode, ""))
            cmd2.ExecuteNonQuery()
            sqlConnection1.Close()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
        Try
            Dim sqlConnection1 As New SqlConnection(DB_connessione.GetConnectionString())
            sqlConnection1.Open()
            strSql = "DELETE FROM TabRegBuonoAcquisti  WHERE IDBuono ='" & intIDBuono & "'"
            Dim cmd2 As SqlCommand = New SqlCommand(strSql, sqlConnection1)
            cmd2.ExecuteNonQuery()
            sqlConnection1.Close()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            Throw
        End Try
        ' Document lines that used the voucher are set back to IDBuono 0, which makes them plain
        ' lines for CalcolaResiduoBuono. This step has no Try, so its errors reach the caller.
        strSql = "UPDATE TabDocumenti_Dettaglio SET[IDBuono] = @IDBuono  WHERE IDBuono = '" & intIDBuono & "'"
        Dim cmd As SqlCommand = cl._command_for_SqlCommand(strSql)
        cmd.Parameters.AddWithValue("@IDBuono", 0)
        cmd.Connection.Open()
        cmd.ExecuteNonQuery()
        cmd.Connection.Close()

    End Sub
    Public Sub SQL_UPDATE_DataScadenza(intID As Integer, strDataScadenza As String)
        Dim strSqlString As String = "UPDATE TabRegBuonoAcquisti SET[DataScadenzaBuono] = @DataScadenzaBuono WHERE IDBuono = '" & intID & "'"
        Using sqlConnection1 As New SqlConnection(DB_connessione.GetConnectionString())

            Dim cmd As New SqlCommand(strSqlString, sqlConnection1)

            ' When Len2 reports zero length the column is set to NULL, which is how the dialog's
            ' clear button removes the expiry date.
            If Len2(strDataScadenza) <> 0 Then cmd.Parameters.AddWithValue("@DataScadenzaBuono", FormattaDataISO(strDataScadenza)) Else cmd.Parameters.AddWithValue("@DataScadenzaBuono", DBNull.Value) 'Formattazione data ISO
            sqlConnection1.Open()
            Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
            Console.WriteLine("RowsAffected: {0}", rowsAffected)
            sqlConnection1.Close()
        End Using
    End Sub

End Module
