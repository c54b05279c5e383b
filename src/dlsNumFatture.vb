Imports System.Data.SqlClient
Public Class dlsNumFatture

    ''' <summary>
    ''' IDNumSec of the row last entered in the grid; zero means no row is chosen, and both update
    ''' and delete stop at once when it is zero.
    ''' </summary>
    Dim intIDNumerazioneSec As Integer
    ''' <summary>
    ''' True makes Save insert a new row, False makes it update the current one; Nuovo sets it True
    ''' and dgGrid_RowEnter sets it False.
    ''' </summary>
    Dim Registra As Boolean
    Dim CampiOK As Boolean
    Dim numRiga As Integer
    ''' <summary>
    ''' Set only by SelezionaVoce; FormClosing reads it to decide whether the chosen ID in
    ''' intElementoSel is kept or reset to zero.
    ''' </summary>
    Dim VoceSelezionata As Boolean
    ''' <summary>
    ''' Chooses which list the grid shows; Load and VisTutto read it, so it must be set before the
    ''' form is shown.
    ''' </summary>
    Dim bitIMpostaNumSecFattPa As Boolean

    ''' <summary>
    ''' Call before showing the form so the grid loads the list from dsNumerazPerFattPA instead of
    ''' the full table.
    ''' </summary>
    Public Sub IMpostaNumePerFattPA()
        bitIMpostaNumSecFattPa = True

    End Sub

    Private Sub dlsNumFatture_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing without a choice (Esci or the window box) leaves intElementoSel at zero, so the
        ' caller can treat zero as nothing chosen.
        If VoceSelezionata = False Then intElementoSel = 0

        Me.txtID.Text = Nothing

    End Sub

    Private Sub dlsNumFatture_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = IconaProgramma()
        Me.dgGrid.RowTemplate.Height = 22
        ' Reset before binding, because binding the grid fires RowEnter, which writes the first
        ' row's ID into intElementoSel.
        intElementoSel = 0
        If bitIMpostaNumSecFattPa = False Then

            Filtra_TabNumerazioneSec(Nothing)

        Else

            Filtra_TabNumerazioneSec_PA()
        End If

        Registra = True
        ' Binding may already have entered a row and switched to modify mode; Nuovo returns the
        ' form to insert mode with empty fields.
        Me.Nuovo()

    End Sub

    ''' <summary>
    ''' Reloads the grid with the same list chosen at load; called after every insert, update and
    ''' delete.
    ''' </summary>
    Public Sub VisTutto()

        If bitIMpostaNumSecFattPa = False Then
            Filtra_TabNumerazioneSec(Nothing)
        Else

            Filtra_TabNumerazioneSec_PA()
        End If

    End Sub

#Region "Tabella Codice Causale"

    ''' <summary>
    ''' With strID Nothing the whole table is loaded; AutoGenerateColumns is off so only the two
    ''' designer columns are shown.
    ''' </summary>
    Public Sub Filtra_TabNumerazioneSec(ByVal strID As String)

        Me.dgGrid.AutoGenerateColumns = False
        Me.dgGrid.DataSource = DS_TabNum(strID)
        Me.dgGrid.DataMember = "TabNumerazioneSec"

    End Sub

    ''' <summary>
    ''' Same binding as Filtra_TabNumerazioneSec but fed by dsNumerazPerFattPA; it returns no value.
    ''' </summary>
    Public Function Filtra_TabNumerazioneSec_PA()

        Me.dgGrid.AutoGenerateColumns = False
        Me.dgGrid.DataSource = dsNumerazPerFattPA(Nothing)
        Me.dgGrid.DataMember = "TabNumerazioneSec"

    End Function


    Public Sub InserisciModificaRiga()
        Dim res As String

        If dgGrid.RowCount <> 0 Then

            Dim Index As Integer = dgGrid.CurrentRow.Index
        End If
        If Registra = True Then

            SQL_InserisciInTabNumerazioneSec()
            Me.txtDescrizione.Clear()
            Me.txtID.Clear()

            Me.txtDescrizione.Focus()
            SpostaUltimoRecord()
            ' Selecting the last row fires RowEnter, which switches to modify mode; Nuovo puts the
            ' form back into insert mode so the next Save inserts again.
            Me.Nuovo()

        Else
            res = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)


            ' Only Yes runs the update; No leaves the row and the text boxes as they are.
            If res = vbYes Then
                SQL_ModificaInTabNumerazioneSec()


            ElseIf res = vbNo Then
            End If
        End If

    End Sub

    ''' <summary>
    ''' Refuses duplicates: the trimmed text is counted first, and on one or more matches a warning
    ''' is shown and nothing is inserted, e.g. " /c " becomes "/c" and is rejected if "/c" exists.
    ''' </summary>
    Public Sub SQL_InserisciInTabNumerazioneSec()
        Try


            Dim str As String
            Dim Descrizione As String = Trim(txtDescrizione.Text)

            ' Single quotes are doubled so a description such as a'b is compared as literal text.
            str = "SELECT COUNT(Descrizione) AS Conta FROM TabNumerazioneSec WHERE (" & _
                  "Descrizione = '" & Descrizione.Replace("'", "''") & "') "
            Dim num As Integer = cl._sqlScalar_int(str, Nothing)
            If num >= 1 Then  'numero record ripetuti

                MessageBox.Show("Numerazione già esistente!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                Me.txtDescrizione.Focus()

                Exit Sub
            End If
            Dim sqlIns As String = "INSERT INTO TabNumerazioneSec ([Descrizione]) " & _
                                   "VALUES (@Descrizione) "
            ' Database errors are shown in a message box instead of being thrown, so the grid
            ' reload below still runs.
            Using con As New SqlConnection(GetConnectionString())

                Dim cmd As New SqlCommand(sqlIns, con)

                cmd.Parameters.AddWithValue("@Descrizione", Descrizione)

                Try
                    con.Open()
                    Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    con.Close()

                Catch ex As Exception
                    MessageBox.Show(ex.Message)

                End Try
            End Using

            Me.VisTutto()

            Dim r As Integer = Me.dgGrid.Rows.Count - 1
            ' Column 1 is used because column 0 holds the hidden IDNumSec and a hidden cell cannot
            ' become the current cell.
            Me.dgGrid.CurrentCell = Me.dgGrid(1, r)
        Catch ex As Exception

            MessageBox.Show(ex.Message)

        End Try

    End Sub

    ''' <summary>
    ''' Needs a row in the grid and a nonzero ID taken from RowEnter; the row index is saved first
    ''' so the same position is reselected after the reload.
    ''' </summary>
    Public Sub SQL_ModificaInTabNumerazioneSec()

        If dgGrid.RowCount = 0 Then
            Exit Sub
        End If
        If intIDNumerazioneSec = Nothing Or intIDNumerazioneSec = 0 Then
            Exit Sub
        End If
        Dim Descrizione As String = Trim(txtDescrizione.Text)
        Dim r As Integer = Me.dgGrid.CurrentRow.Index

        Dim str As String = "UPDATE TabNumerazioneSec SET " & _
                            "[Descrizione] = @Descrizione " & _
                            " WHERE IDNumSec = '" & intIDNumerazioneSec & "'"
        Using con As New SqlConnection(GetConnectionString())
            Dim cmd As New SqlCommand(str, con)

            'aggiunge i parametri
            cmd.Parameters.AddWithValue("@Descrizione", Descrizione)


            Try
                con.Open()
                Dim rowsAffected As Integer = cmd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
                con.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using

        Me.VisTutto()

        Me.dgGrid.CurrentCell = Me.dgGrid(1, r)
        Me.txtID.Text = intIDNumerazioneSec


    End Sub

    Public Sub EliminaRigaCorrente()

        If intIDNumerazioneSec = Nothing Or intIDNumerazioneSec = 0 Then
            Exit Sub
        End If
        ' The protected row is refused silently, before any confirmation is asked.
        If ConsentiEliminazione() = False Then Exit Sub
        Dim res As String
        res = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)


        If res = vbYes Then
            Dim r As Integer = Me.dgGrid.CurrentRow.Index
            Try
                SQL_Elimina_InTabNumerazioneSec(intIDNumerazioneSec)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
            Me.dgGrid.CurrentCell = Me.dgGrid(1, r)
            Me.VisTutto()
            Me.txtDescrizione.Clear()

            ' The ID is cleared after the reload so a later Modifica or Elimina cannot target the
            ' deleted row.
            intIDNumerazioneSec = Nothing
            Me.Nuovo()

        ElseIf res = vbNo Then

        End If

    End Sub

    ''' <summary>
    ''' Opens its own connection with no error handling, so a database error reaches the caller.
    ''' </summary>
    Public Sub SQL_Elimina_InTabNumerazioneSec(ByVal intID As Integer)
        Using Conn As New SqlConnection(GetConnectionString())
        Conn.Open()

        Dim str As String = "DELETE FROM TabNumerazioneSec " & _
                                " WHERE IDNumSec = '" & intID & "'"

        Dim cm As New SqlCommand(str, Conn)
        cm.ExecuteNonQuery()

        Conn.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Only the row whose IDNumSec is 1 is protected: with the current row's hidden column 0 equal
    ''' to 1 it returns False, any other ID returns True.
    ''' </summary>
    Public Function ConsentiEliminazione()

        Dim index As Integer
        index = dgGrid.CurrentRow.Index

        Dim IDCodCausale As Integer = dgGrid.Item(0, index).Value

        If IDCodCausale = 1 Then

            Return False

        Else

            Return True

        End If

    End Function

    Public Sub SpostaUltimoRecord()
        Dim r As Integer = Me.dgGrid.RowCount - 1
        Me.dgGrid.CurrentCell = Me.dgGrid(1, r)
    End Sub

#End Region

    ''' <summary>
    ''' Every row entry, including those caused by rebinding or setting CurrentCell in code, copies
    ''' the ID into intElementoSel and intIDNumerazioneSec, refills the text boxes and switches Save
    ''' to Modifica.
    ''' </summary>
    Private Sub dgGrid_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        If Me.dgGrid.RowCount <> 0 Then

            intElementoSel = dgGrid.Item(0, e.RowIndex).Value
            intIDNumerazioneSec = dgGrid.Item(0, e.RowIndex).Value

            Me.txtID.Text = dgGrid.Item(0, e.RowIndex).Value
            numRiga = Nothing
            numRiga = e.RowIndex
            PopolaTextBox()
            Me.btnInsert.Text = "Modifica"
            Registra = False
        End If

    End Sub

    Public Sub PopolaTextBox()
        ' Reloads the row by ID from the database rather than reading the grid; if several rows
        ' come back the last one fills the boxes.
        Dim dstemp As DataSet = DS_TabNum(intIDNumerazioneSec)
        If intIDNumerazioneSec = Nothing Then
            Me.txtID.Text = Nothing

            Me.txtDescrizione.Text = Nothing
        End If
        For i As Integer = 0 To dstemp.Tables(0).Rows.Count - 1

            Me.txtID.Text = dstemp.Tables(0).Rows(i)("IDNumSec")

            Me.txtDescrizione.Text = dstemp.Tables(0).Rows(i)("Descrizione")
        Next
    End Sub

    Public Sub Nuovo()
        Registra = True
        Me.btnInsert.Text = "Salva"
        PulisciCampi()
        ' With the ID cleared, update and delete do nothing until a row is entered again.
        intIDNumerazioneSec = Nothing

        Me.txtID.Clear()
        Me.txtDescrizione.Text = Nothing
        Me.txtDescrizione.Focus()

    End Sub

    Private Sub PulisciCampi()
        Me.txtID.Clear()
        Me.txtDescrizione.Text = Nothing


    End Sub

    Private Sub dgGrid_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgGrid.KeyDown
        ' The Delete key runs the same checked delete as the Elimina button.
        If e.KeyCode = Keys.Delete Then
            EliminaRigaCorrente()

        End If
    End Sub

    Private Sub dgGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgGrid.DoubleClick

        SelezionaVoce()

    End Sub
    ''' <summary>
    ''' Writes the current row's ID into intElementoSel and closes; VoceSelezionata is set first so
    ''' FormClosing keeps the ID. With an empty grid the form stays open.
    ''' </summary>
    Public Sub SelezionaVoce()

        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        End If

        VoceSelezionata = True
        numRiga = dgGrid.CurrentRow.Index

        intElementoSel = dgGrid.Item(0, numRiga).Value

        Me.Close()


    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Both modes choose the row the same way.
        If Me.bitIMpostaNumSecFattPa = False Then
            SelezionaVoce()

        Else
            SelezionaVoce()
        End If

    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Me.Nuovo()

    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click

        ' An empty description is refused before either insert or update is attempted.
        If Len2(Me.txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.txtDescrizione.Focus()
        Else

            InserisciModificaRiga()

        End If

    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Me.EliminaRigaCorrente()
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        YellowColor(Me.txtDescrizione)
    End Sub

    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

End Class
