''' <summary>
''' Keeps a list of outgoing mail servers in a grid bound to TabServerSMTP and saves the text box
''' below it as a new row or as an edit of the current row. The Registra flag picks the mode: true
''' means Save inserts, false means it updates the row whose IDServer was last stored in intIDServer
''' by RowEnter. Every insert, update or delete reloads the grid and then moves the current cell
''' back by row index. Choosing a row copies its IDServer into intElementoSel and sets
''' VoceSelezionata, which tells FormClosing whether to keep that value or reset it to 0.
''' </summary>
Public Class Elenco_ServerSMTP
    Dim intIDServer As Integer
    Dim esito As Boolean
    Dim VoceSelezionata As Boolean
    Dim Registra As Boolean
    Dim CampiOK As Boolean
    Dim numRiga As Integer

#Region "Controlli Form"

    Private Sub btnEsci_Click(sender As System.Object, e As System.EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub Elenco_ServerSMTP_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' RowEnter writes intElementoSel while the user only browses, so closing without choosing
        ' resets it to 0 and the caller sees no selection.
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
        txtID.Text = Nothing
    End Sub

    Private Sub Elenco_ServerSMTP_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.Icon = IconaProgramma()
        dgGrid.RowTemplate.Height = 22
        VisTutto()
        ' Nuovo runs after binding, so a RowEnter raised while the grid fills cannot leave the
        ' dialog in edit mode when it opens; the button label and the text box match insert mode.
        Nuovo()
    End Sub

#End Region

#Region "DataGrid"

    Sub VisTutto()
        Filtra_TabServerSMTP(Nothing)
    End Sub

    Public Sub Filtra_TabServerSMTP(ByVal strID As String)
        ' With automatic columns off, only the three designer columns show, bound to the data
        ' through their DataPropertyName; DataMember must match the table name in the returned
        ' DataSet.
        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = DS_TabServerSMTP(strID)
        dgGrid.DataMember = "TabServerSMTP"
    End Sub

#End Region

#Region "TextBox"

    Private Sub btnInsert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire Il nome del server SMTP!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
        Else
            InserisciModificaRiga()
        End If
    End Sub

    Sub InserisciModificaRiga()
        Dim Prossimo As Integer

        ' Prossimo is set here but never read by the rest of this method.
        If dgGrid.RowCount <> 0 Then
            Prossimo = dgGrid.CurrentRow.Index
        End If

        ' Moving to the last record raises RowEnter, which switches to edit mode, so Nuovo must
        ' run afterwards to return to insert mode with empty fields.
        If Registra = True Then
            SQL_InserisciInTab()
            txtDescrizione.Clear()
            txtID.Clear()
            txtDescrizione.Focus()
            SpostaUltimoRecord()
            Nuovo()
            Exit Sub
        End If

        ' Choosing No leaves the database and the grid unchanged.
        Select Case MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
            Case DialogResult.Yes
                SQL_ModificaInTab()
            Case DialogResult.No
        End Select
    End Sub

    Sub SQL_InserisciInTab()
        Dim INSERT_SQL As String
        Dim strINSERT_SQL As String
        Dim intUltimaRiga As Integer

        ' The outer handler also catches positioning errors after the reload; a database error is
        ' shown, yet the grid is still refreshed.
        Try
            strINSERT_SQL = Trim(txtDescrizione.Text)

            INSERT_SQL = "INSERT INTO TabServerSMTP ([Smtp]) VALUES (@Smtp) "

            Using cn As New SqlClient.SqlConnection(GetConnectionString)
                Dim cmd As New SqlClient.SqlCommand(INSERT_SQL, cn)
                cmd.Parameters.AddWithValue("@Smtp", strINSERT_SQL)

                Try
                    cn.Open()
                    Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    cn.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using

            VisTutto()
            intUltimaRiga = dgGrid.Rows.Count() - 1
            ' Column 1 is used because column 0 (IDServer) is hidden, and a hidden cell cannot be
            ' made current.
            dgGrid.CurrentCell = dgGrid.Item(1, intUltimaRiga)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Sub SQL_ModificaInTab()
        Dim str As String
        Dim strUPDATE_SQL As String
        Dim intProssimo As Integer

        If dgGrid.RowCount = 0 Then Exit Sub
        ' For an Integer, Nothing equals 0, so both tests reject only a zero ID, which means no
        ' row has been entered or the form is in insert mode.
        If intIDServer = 0 Or intIDServer = Nothing Then Exit Sub

        str = Trim(txtDescrizione.Text)

        ' The index is saved before the reload so the same position can be selected again
        ' afterwards; for example, editing row 3 leaves row 3 current.
        intProssimo = dgGrid.CurrentRow.Index

        strUPDATE_SQL = "UPDATE TabServerSMTP SET " & _
        "[Smtp] = @Smtp " & _
        " WHERE IDServer = @IDServer"

        Using cn As New SqlClient.SqlConnection(GetConnectionString)
            Dim cmd As New SqlClient.SqlCommand(strUPDATE_SQL, cn)
            cmd.Parameters.AddWithValue("@Smtp", str)
            cmd.Parameters.AddWithValue("@IDServer", intIDServer)

            Try
                cn.Open()
                Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
                cn.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using

        VisTutto()
        dgGrid.CurrentCell = dgGrid.Item(1, intProssimo)

        txtID.Text = intIDServer
    End Sub

    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click
        EliminaRigaCorrente()
    End Sub

    Public Sub EliminaRigaCorrente()
        ' intIDServer is 0 after Nuovo or a previous delete, so Delete does nothing until a row is
        ' entered again.
        If intIDServer = 0 Or intIDServer = Nothing Then Exit Sub

        Select Case MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
            Case DialogResult.Yes
                Dim intProssimo As Integer
                intProssimo = dgGrid.CurrentRow.Index

                SQL_Elimina_InTab(intIDServer)

                VisTutto()
                If intProssimo > dgGrid.RowCount - 1 Then intProssimo = dgGrid.RowCount - 1
                If intProssimo >= 0 Then dgGrid.CurrentCell = dgGrid.Item(1, intProssimo)

                txtDescrizione.Clear()
                ' Cleared so that a second Delete press cannot try to remove the same ID again.
                intIDServer = 0
            Case DialogResult.No
        End Select
    End Sub

    Sub SQL_Elimina_InTab(ByVal intID As Integer)
        Dim deleteSQL As String

        ' The row is removed without a confirmation here; callers must ask first, as
        ' EliminaRigaCorrente does.
        Using cn As New SqlClient.SqlConnection(GetConnectionString)
            Try
                cn.Open()

                deleteSQL = "DELETE FROM TabServerSMTP " & _
                    " WHERE IDServer = @IDServer"

                Dim cmd As New SqlClient.SqlCommand(deleteSQL, cn)
                cmd.Parameters.AddWithValue("@IDServer", intID)
                cmd.ExecuteNonQuery()
                cn.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using
    End Sub

    Sub SpostaUltimoRecord()
        Dim intUltimaRiga As Integer
        ' Needs at least one row; with an empty grid the index would be -1.
        intUltimaRiga = dgGrid.RowCount - 1
        dgGrid.CurrentCell = dgGrid.Item(1, intUltimaRiga)
    End Sub

    Private Sub dgGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgGrid.DoubleClick
        SelezionaVoce()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        SelezionaVoce()
    End Sub

    Private Sub dgGrid_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        If dgGrid.RowCount = 0 Then Exit Sub

        ' The same IDServer from the hidden column fills the return value, the ID used for edits
        ' and deletes, and the hidden text box.
        intElementoSel = dgGrid.Item(0, e.RowIndex).Value
        intIDServer = dgGrid.Item(0, e.RowIndex).Value
        txtID.Text = dgGrid.Item(0, e.RowIndex).Value

        numRiga = Nothing
        numRiga = e.RowIndex
        PopolaTextBox()
        btnInsert.Text = "Modifica"
        ' Entering any row switches Save to updating that row until Nuovo is called.
        Registra = False
    End Sub

    Sub PopolaTextBox()
        Dim i As Integer
        Dim x As System.Data.DataSet

        If intIDServer = 0 Then
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
        End If

        ' Queries by ID; if several rows came back, the last one would fill the boxes, and if none
        ' come back the boxes keep their previous text unless the ID was 0.
        x = DS_TabServerSMTP(intIDServer)
        For i = 0 To x.Tables(0).Rows.Count - 1

            txtID.Text = x.Tables(0).Rows(i).Item("IDServer")
            txtDescrizione.Text = x.Tables(0).Rows(i).Item("Smtp")
        Next
        x = Nothing
    End Sub


#End Region

#Region "Funzioni"

    Sub Nuovo()
        Registra = True
        btnInsert.Text = "Salva"

        PulisciCampi()
        intIDServer = 0
        txtID.Clear()
        txtDescrizione.Text = Nothing
        txtDescrizione.Focus()
    End Sub

    Private Sub PulisciCampi()
        txtID.Clear()
        txtDescrizione.Text = Nothing
    End Sub

#End Region

#Region "Tastiera"

    Private Sub dgGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgGrid.KeyDown
        ' Delete goes through the same confirmation path as the Elimina button.
        If e.KeyCode = Keys.Delete Then EliminaRigaCorrente()
    End Sub

#End Region

#Region "Funzioni"

    Sub SelezionaVoce()
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            ' Set before closing so FormClosing keeps the chosen ID instead of resetting it.
            VoceSelezionata = True
        End If

        numRiga = dgGrid.CurrentRow.Index
        intElementoSel = dgGrid.Item(0, numRiga).Value

        Me.Close()
    End Sub

    Private Sub txtServerSMTP_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(txtDescrizione)
    End Sub

    Private Sub txtServerSMTP_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub

#End Region

End Class
