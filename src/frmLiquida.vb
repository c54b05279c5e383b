Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
''' <summary>
''' Before the dialog is used, the caller fills it through LiquidaProvv for a single commission or
''' LiquidaProvvMUltipla for a batch, and btnLiquida_Click then picks the save path by the size of
''' the stored collection.
''' </summary>
Public Class frmLiquida

    ''' <summary>
    ''' Paid flag written to ProvvLiquidata; the checkbox handler keeps it in step, and
    ''' btnLiquida_Click sets it again from the checkbox before saving.
    ''' </summary>
    Dim bitStatoLiquidazione As Boolean
    ''' <summary>
    ''' Holds the IDs of a batch; it stays empty unless LiquidaProvvMUltipla replaces it.
    ''' </summary>
    Dim CollectionDocDaliquidare As Collection = New Collection

    Private Sub btnLiquida_Click(sender As Object, e As EventArgs) Handles btnLiquida.Click
        Dim intElencoProvv As Integer
        Dim intProvv As Integer = 0
        Dim strDatalidazione As String

        ' When unchecked the date becomes an empty string, so the commission is saved as unpaid
        ' together with that empty date value.
        If opzLiquidata.Checked = True Then
            bitStatoLiquidazione = True
            ' Takes the picker's displayed text in Short format, so the string follows the current
            ' culture's short date pattern.
            strDatalidazione = dteDataPagamento.Text
        Else
            bitStatoLiquidazione = False
            strDatalidazione = ""
        End If

        ' Only a collection of two or more items takes the batch path; one item or an empty
        ' collection falls through to the single-commission path, which reads txtID instead.
        If CollectionDocDaliquidare.Count > 1 Then
            ProgressBar1.Visible = True
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = ProgressBar1.Minimum
            ' Maximum equals the item count and Value rises by one per item, so with 3 IDs the bar
            ' goes 1, 2, 3 and ends full.
            ProgressBar1.Maximum = CollectionDocDaliquidare.Count

            For Each strID In CollectionDocDaliquidare
                ' Each item must convert to an integer; the collection's items are converted one
                ' by one.
                intElencoProvv = Convert.ToInt32(strID)
                ' A failing row shows its own message box and the loop continues with the next ID.
                SQL_LiquidaProvvMultipla(intElencoProvv, bitStatoLiquidazione, strDatalidazione)

                'BarraAvanzamento
                intProvv += 1
                ProgressBar1.Value = intProvv
            Next
        Else
            ' Needs txtID to hold an integer, which LiquidaProvv writes.
            intElencoProvv = Convert.ToInt32(txtID.Text)
            SQL_LiquidaProvv(intElencoProvv, bitStatoLiquidazione, strDatalidazione)
        End If
        ProgressBar1.Visible = False

        Me.Close()
    End Sub
    ''' <summary>
    ''' Updates the paid flag and payment date of one row per call; the batch loop opens a new
    ''' connection for every ID.
    ''' </summary>
    Public Sub SQL_LiquidaProvvMultipla(intElencoProvv As Integer, bitStatoLiquidazione As Boolean, dataLiquidazione As String)
        Dim strsql As String
        strsql = "UPDATE ElencoProvvigioni SET [ProvvLiquidata] = @ProvvLiquidata ,[DataLiquidazione] = @DataLiquidazione  WHERE IDElencoProvv = '" & intElencoProvv & "'"

        Using cn As SqlClient.SqlConnection = New SqlClient.SqlConnection(GetConnectionString)
            Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(strsql, cn)
            cmd.Parameters.AddWithValue("@ProvvLiquidata", bitStatoLiquidazione)
            cmd.Parameters.AddWithValue("@DataLiquidazione", dataLiquidazione)

            Try
                cn.Open()
                ' The affected row count goes only to the console, so an ID that matches no row
                ' passes without any notice to the user.
                Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using
    End Sub
    ''' <summary>
    ''' Runs the same UPDATE as SQL_LiquidaProvvMultipla for the single-commission path.
    ''' </summary>
    Public Sub SQL_LiquidaProvv(intElencoProvv As Integer, bitStatoLiquidazione As Boolean, dataLiquidazione As String)
        Dim strsql As String
        strsql = "UPDATE ElencoProvvigioni SET [ProvvLiquidata] = @ProvvLiquidata ,[DataLiquidazione] = @DataLiquidazione  WHERE IDElencoProvv = '" & intElencoProvv & "'"


        Using cn As SqlClient.SqlConnection = New SqlClient.SqlConnection(GetConnectionString)
            Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(strsql, cn)


            cmd.Parameters.AddWithValue("@ProvvLiquidata", bitStatoLiquidazione)
            cmd.Parameters.AddWithValue("@DataLiquidazione", dataLiquidazione)

            Try
                cn.Open()
                Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)

            Catch ex As Exception
                MessageBox.Show(ex.Message)

            End Try

        End Using

    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The date picker is highlighted while it has focus and reset when it loses it.
    ''' </summary>
    Private Sub dteDataLiquidazione_GotFocus(sender As Object, e As EventArgs) Handles dteDataPagamento.GotFocus
        YellowColor(dteDataPagamento)
    End Sub

    Private Sub dteDataLiquidazione_LostFocus(sender As Object, e As EventArgs) Handles dteDataPagamento.LostFocus
        WhiteColor(dteDataPagamento)
    End Sub

    Private Sub frmLiquida_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()

    End Sub
    ''' <summary>
    ''' Returns how many rows with this ID are marked paid; if any exception occurs it is passed
    ''' on to the caller, so a failed check is never read as not paid.
    ''' </summary>
    Public Function SQL_verProvvigioneLiquidata(intElencoProvv As Integer) As Integer
        Dim sql As String
        sql = " SELECT COUNT(*) FROM ElencoProvvigioni WHERE IDElencoProvv = '" & intElencoProvv & "' AND ProvvLiquidata = 'True' "

        Using cn As SqlClient.SqlConnection = New SqlClient.SqlConnection(GetConnectionString)
            Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand(sql, cn)
            cn.Open()
            Return Convert.ToInt32(cmd.ExecuteScalar())
        End Using
    End Function
    ''' <summary>
    ''' Switches the prompt to the plural and stores the batch that btnLiquida_Click walks through.
    ''' </summary>
    Public Sub LiquidaProvvMUltipla(_collDoc As Collection)
        lblMsg.Text = "Liquidare le Provvigioni nella data visualizzata?"
        CollectionDocDaliquidare = _collDoc
    End Sub
    Public Sub LiquidaProvv(intElencoProvv As Integer)
        txtID.Text = intElencoProvv
        ' A count of 0 leaves the form set for a new payment; otherwise the stored state and date
        ' are loaded so that they can be edited.
        If SQL_verProvvigioneLiquidata(intElencoProvv) = 0 Then
            lblMsg.Text = "Liquidare la Provvigione nella data visualizzata?"
            opzLiquidata.Checked = False
        Else
            Dim strProvvLiquidata As Boolean
            Dim dteDataLiquidazione As Date

            Dim sql As String
            sql = "SELECT * FROM ElencoProvvigioni WHERE IDElencoProvv = '" & intElencoProvv & "'"

            ''Apre connessione e query
            Dim ds As New DataSet
            Using cn As New SqlConnection(GetConnectionString)
                Dim sqlCMD As New SqlDataAdapter(sql, cn)
                cn.Open()
                sqlCMD.Fill(ds, "ElencoProvvigioni")

                cn.Close()
            End Using


            ' When several rows share the ID, the values of the last row are the ones kept.
            For t As Integer = 0 To ds.Tables(0).Rows.Count - 1
                If ds.Tables(0).Rows(t)("ProvvLiquidata") Is DBNull.Value Then
                    strProvvLiquidata = False
                Else
                    strProvvLiquidata = Convert.ToBoolean(ds.Tables(0).Rows(t)("ProvvLiquidata"))
                End If
                If ds.Tables(0).Rows(t)("DataLiquidazione") Is DBNull.Value Then
                    ' A null date becomes Date.MinValue, and the picker then keeps its current date.
                    dteDataLiquidazione = Date.MinValue
                Else
                    dteDataLiquidazione = Convert.ToDateTime(ds.Tables(0).Rows(t)("DataLiquidazione"))
                End If
            Next

            opzLiquidata.Checked = strProvvLiquidata
            If dteDataLiquidazione <> Date.MinValue Then
                dteDataPagamento.Text = Convert.ToDateTime(dteDataLiquidazione)
            End If

            lblMsg.Text = "La Provvigione risulta liquidata nella data visualizzata"
            ' Only the caption changes; the same click handler saves the edited values.
            btnLiquida.Text = "Modifica"
        End If

    End Sub

    ''' <summary>
    ''' Keeps bitStatoLiquidazione matched to the checkbox as the user toggles it.
    ''' </summary>
    Private Sub opzLiquidata_CheckedChanged(sender As Object, e As EventArgs) Handles opzLiquidata.CheckedChanged
        If opzLiquidata.Checked = True Then
            bitStatoLiquidazione = True
        Else
            bitStatoLiquidazione = False
        End If
    End Sub
End Class
