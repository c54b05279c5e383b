Imports System.Data.OleDb
Imports System.Data.SqlClient
''' <summary>
''' Lists transport reasons in a grid and keeps one edit box in step with the current row, with the
''' Registra flag deciding whether saving inserts a new row or updates the selected one. Entering a
''' row puts its ID into intIDCausale and the shared intElementoSel and switches the form to update
''' mode, while Nuovo switches it back to insert mode. Every insert, update or delete opens its own
''' SqlConnection and then reloads the whole grid through VisTutto. SelezionaVoce marks a choice and
''' closes the form, and FormClosing zeroes intElementoSel unless that happened.
''' </summary>
Public Class DlgCausaleTrasporto
    ''' <summary>
    ''' ID of the row last entered; 0 means no row, and Modifica and EliminaRigaCorrente then do
    ''' nothing.
    ''' </summary>
    Dim intIDCausale As Integer
    ''' <summary>
    ''' Set only by SelezionaVoce; FormClosing reads it to keep or clear intElementoSel.
    ''' </summary>
    Dim VoceSelezionata As Boolean
    ''' <summary>
    ''' True means the save button inserts, False means it updates intIDCausale.
    ''' </summary>
    Dim Registra As Boolean
    Dim CampiOK As Boolean
    Dim numRiga As Integer


    ''' <summary>
    ''' RowEnter sets intElementoSel on every row the user passes, so closing with Esci or the
    ''' window's close box must reset it, or a row merely browsed would look chosen.
    ''' </summary>
    Private Sub DlgCausaleTrasporto_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
        txtID.Text = Nothing
    End Sub


    ''' <summary>
    ''' Binding the grid in VisTutto can raise RowEnter, which puts the form in update mode; calling
    ''' Nuovo afterwards leaves the form empty and in insert mode.
    ''' </summary>
    Private Sub DlgCausaleTrasporto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        dgGrid.RowTemplate.Height = 22


        Call VisTutto()
        Registra = True
        Call Nuovo()
    End Sub
    Sub VisTutto()
        Filtra(Nothing)
    End Sub
    ''' <summary>
    ''' With AutoGenerateColumns off, only the designer columns appear, filled by their
    ''' DataPropertyName, and DataMember must match the table name in the returned DataSet.
    ''' </summary>
    Sub Filtra(ByVal strID As String)
        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = SQL_DSTabCausaleTrasporto(strID)
        dgGrid.DataMember = "TabCausaleTrasporto"
    End Sub


    ''' <summary>
    ''' After an insert, SpostaUltimoRecord enters the last row, which refills the boxes and
    ''' switches to update mode, so Nuovo must run after it to return to insert mode.
    ''' </summary>
    Sub InserisciModificaRiga()
        Dim respnse As String
        Dim id As Integer
        If dgGrid.RowCount <> 0 Then
            id = dgGrid.CurrentRow.Index
        End If

        If Registra = True Then
            Call Inserisci()
            If CampiOK = False Then Exit Sub
            txtDescrizione.Clear()
            txtID.Clear()
            txtDescrizione.Focus()
            Call SpostaUltimoRecord()
            Call Nuovo()
        Else
            respnse = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
            If respnse = DialogResult.Yes Then
                Call Modifica()
            ElseIf respnse = DialogResult.No Then
            End If
        End If

    End Sub

    ''' <summary>
    ''' The statement sets only CausaleTrasporto, so IDCausale gets its value from the database. A
    ''' failed insert only shows a message and leaves the grid and the typed text as they are.
    ''' </summary>
    Sub Inserisci()
        Try
            Dim SqlCausale As String

            Dim nullo As String = Nothing
            Dim CausaleTrasporto As String

            CausaleTrasporto = Trim(txtDescrizione.Text)

            CampiOK = False
            SqlCausale = "INSERT INTO TabCausaleTrasporto ([CausaleTrasporto]) VALUES" & " (@CausaleTrasporto) "

            Using sqlConnection1 As New SqlConnection(GetConnectionString)
                Dim cmd As New SqlCommand(SqlCausale, sqlConnection1)


                cmd.Parameters.AddWithValue("@CausaleTrasporto", CausaleTrasporto)


                Dim rowsAffected As Integer

                Try
                    sqlConnection1.Open()
                    rowsAffected = cmd.ExecuteNonQuery()
                    CampiOK = True
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    sqlConnection1.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            End Using

            Call VisTutto()

            Dim intUltimaRiga As Integer
            ' With an empty grid this is -1, and the outer Catch reports the resulting error.
            intUltimaRiga = dgGrid.Rows.Count - 1

            dgGrid.CurrentCell = dgGrid(1, intUltimaRiga)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Updates the row whose ID is in intIDCausale with the trimmed text, then reloads and returns
    ''' to the same grid position.
    ''' </summary>
    Sub Modifica()
        If dgGrid.RowCount <> 0 Then
            ' For an Integer, Nothing equals 0, so both tests catch the "no row entered" state.
            If intIDCausale = 0 Or intIDCausale = Nothing Then
                Exit Sub
            Else


                Dim sqlTxtAzienda As String

                Dim CausaleTrasporto As String
                Dim numPosizione As Integer


                CausaleTrasporto = Trim(txtDescrizione.Text)

                numPosizione = dgGrid.CurrentRow.Index

                sqlTxtAzienda = "UPDATE TabCausaleTrasporto" & " SET" & _
                 " [CausaleTrasporto] = @CausaleTrasporto " & _
                " WHERE IDCausale = @IDCausale"

                Using sqlConnection1 As New SqlConnection(GetConnectionString)
                    Dim cmd As New SqlCommand(sqlTxtAzienda, sqlConnection1)


                    cmd.Parameters.AddWithValue("@CausaleTrasporto", CausaleTrasporto)
                    cmd.Parameters.AddWithValue("@IDCausale", intIDCausale)

                    Dim rowsAffected As Integer

                    Try
                        sqlConnection1.Open()
                        rowsAffected = cmd.ExecuteNonQuery()
                        Console.WriteLine("RowsAffected: {0}", rowsAffected)
                        sqlConnection1.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try
                End Using

                Call VisTutto()
                dgGrid.CurrentCell = dgGrid(1, numPosizione)
                txtID.Text = intIDCausale
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes only after a Yes answer, then reloads, clears the ID and calls Nuovo so the next
    ''' save inserts.
    ''' </summary>
    Sub EliminaRigaCorrente()
        Dim numRiga As Integer
        Dim respnse As String
        If intIDCausale = 0 Or intIDCausale = Nothing Then
            Exit Sub
        Else
            respnse = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
            If respnse = DialogResult.Yes Then

                numRiga = dgGrid.CurrentRow.Index
                Call Elimina(intIDCausale)

                Call VisTutto()
                If numRiga > dgGrid.RowCount - 1 Then numRiga = dgGrid.RowCount - 1
                If numRiga >= 0 Then dgGrid.CurrentCell = dgGrid(1, numRiga)
                txtDescrizione.Clear()
                intIDCausale = 0
                Call Nuovo()
            ElseIf respnse = DialogResult.No Then
            End If
        End If
    End Sub
    ''' <summary>
    ''' A database error is shown in a message and the connection is released; EliminaRigaCorrente
    ''' then reloads the grid.
    ''' </summary>
    Sub Elimina(ByVal intID As Integer)
        Using conn As New SqlConnection(GetConnectionString)
            Dim sqlDelCausale As String
            Dim comm As SqlCommand

            Try
                conn.Open()
                sqlDelCausale = "DELETE FROM TabCausaleTrasporto " & _
                            " WHERE IDCausale = @IDCausale"

                comm = New SqlCommand(sqlDelCausale, conn)
                comm.Parameters.AddWithValue("@IDCausale", intID)
                comm.ExecuteNonQuery()
                conn.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Column 1 is used because column 0 (IDCausale) is hidden, and a hidden cell cannot become the
    ''' current cell; an empty grid gives index -1.
    ''' </summary>
    Sub SpostaUltimoRecord()
        Dim intUltimaRiga As Integer
        intUltimaRiga = dgGrid.RowCount - 1
        If intUltimaRiga < 0 Then Exit Sub
        dgGrid.CurrentCell = dgGrid(1, intUltimaRiga)
    End Sub


    ''' <summary>
    ''' Example: entering a row whose hidden ID is 5 sets intElementoSel, intIDCausale and txtID to
    ''' 5, reloads that reason into the boxes, and relabels the save button "Modifica".
    ''' </summary>
    Private Sub dgGrid_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        If dgGrid.RowCount = 0 Then
            Exit Sub
        End If
        intElementoSel = dgGrid.Item(0, e.RowIndex).Value
        intIDCausale = dgGrid.Item(0, e.RowIndex).Value

        txtID.Text = dgGrid.Item(0, e.RowIndex).Value
        numRiga = 0
        numRiga = e.RowIndex
        Call PopolaTextBox()

        btnInsert.Text = "Modifica"
        Registra = False
    End Sub

    ''' <summary>
    ''' Reads the description from the database by ID rather than from the grid cell. If several
    ''' rows came back, the last one wins, and if none match, the boxes keep their previous text.
    ''' </summary>
    Sub PopolaTextBox()
        If intIDCausale = 0 Then
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
        End If
        Dim ds As DataSet = SQL_DSTabCausaleTrasporto(intIDCausale)

        Dim totalRec As Integer = ds.Tables(0).Rows.Count - 1
        Dim count As Integer

        For count = 0 To totalRec
            txtID.Text = ds.Tables(0).Rows(count)("IDCausale")
            txtDescrizione.Text = ds.Tables(0).Rows(count)("CausaleTrasporto")
        Next

        ds = Nothing
    End Sub
    ''' <summary>
    ''' Resets to insert mode. intIDCausale becomes 0, so Modifica and delete are blocked until a
    ''' row is entered.
    ''' </summary>
    Sub Nuovo()
        Registra = True
        btnInsert.Text = "Salva"
        Call PulisciCampi()
        intIDCausale = Nothing
        txtID.Clear()
        txtDescrizione.Text = Nothing
        txtDescrizione.Focus()
    End Sub
    Private Sub PulisciCampi()

        txtID.Clear()
        txtDescrizione.Text = Nothing


    End Sub
    ''' <summary>
    ''' The Delete key follows the same confirmed path as the Elimina button.
    ''' </summary>
    Private Sub dgGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgGrid.KeyDown
        If e.KeyCode = Keys.Delete Then
            Call EliminaRigaCorrente()
        End If
    End Sub

    Private Sub dgGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgGrid.DoubleClick
        Call SelezionaVoce()
    End Sub

    ''' <summary>
    ''' VoceSelezionata is set before Close, so FormClosing keeps the intElementoSel taken from the
    ''' current row's hidden ID column.
    ''' </summary>
    Sub SelezionaVoce()
        Dim id As Integer
        id = 0
        Dim intRiga As Integer

        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            VoceSelezionata = True
            numRiga = dgGrid.CurrentRow.Index
            intElementoSel = CInt(dgGrid.Item(0, numRiga).Value)
            Me.Close()
        End If


    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Call SelezionaVoce()
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Call Nuovo()
    End Sub

    ''' <summary>
    ''' When Len2 reports zero length, the save stops with a warning and nothing is written.
    ''' </summary>
    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            txtDescrizione.Focus()
            Exit Sub
        End If
        InserisciModificaRiga()
    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Call EliminaRigaCorrente()
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub
End Class
