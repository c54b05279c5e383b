Imports System.Data.SqlClient

''' <summary>
''' Works together with the designer part of the same partial class. The grid is the single source
''' of the current note: every change of current row goes through dgGrid_RowEnter, which feeds
''' intIDNota, Registra and the text boxes used by the save and delete paths.
''' </summary>
Public Class DlgNotePieDiPagina

    ''' <summary>
    ''' Set to True only by SelezionaVoce when the grid has rows; FormClosing reads it to decide
    ''' whether the chosen ID in intElementoSel survives.
    ''' </summary>
    Private VoceSelezionata As Boolean
    ''' <summary>
    ''' Index of the last row entered or chosen, written by dgGrid_RowEnter and SelezionaVoce.
    ''' </summary>
    Dim numriga As Integer
    Public esito As Boolean


    Private Sub DlgNotePieDiPagina_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing by Esci, by the window box or after deleting leaves intElementoSel at 0, so the
        ' caller sees 0 as "nothing chosen".
        If VoceSelezionata = False Then intElementoSel = 0
        txtID.Text = Nothing
    End Sub

    Private Sub DlgNotePieDiPagina_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        dgGrid.RowTemplate.Height = 22

        ' Reset before binding, because binding can fire RowEnter, which writes the first row's ID
        ' into intElementoSel.
        intElementoSel = 0
        VisTutto()
        Registra = True
        ' RowEnter fired by the binding puts the form in edit mode with that row's text. Nuovo
        ' afterwards returns it to insert mode with empty fields.
        Nuovo()
    End Sub

    Public Sub VisTutto()
        Filtra_TabNotePieDiPagina(Nothing)
    End Sub
    ''' <summary>
    ''' Columns are not generated, so only the two designer columns show, matched by their
    ''' DataPropertyName. DataMember must equal the table name inside the DataSet that
    ''' DS_TabNotePieDiPagina returns.
    ''' </summary>
    Public Sub Filtra_TabNotePieDiPagina(strID As String)

        ' do not auto-generate columns
        dgGrid.AutoGenerateColumns = False
        ' readd data to grid
        dgGrid.DataSource = DS_TabNotePieDiPagina(strID)
        ' set the data member
        dgGrid.DataMember = "TabNotePieDiPagina"
    End Sub

    ''' <summary>
    ''' ID of the note being edited. 0 means none, and update and delete then do nothing.
    ''' </summary>
    Private intIDNota As Integer
    ''' <summary>
    ''' True makes the save button insert a new row. False makes it update the row in intIDNota.
    ''' </summary>
    Private Registra As Boolean
    Private InserimentoRiuscito As Boolean

    Public Sub InserisciModificaRiga()
        Dim Risposta As String
        Dim RCorr As Integer

        If dgGrid.RowCount <> 0 Then RCorr = dgGrid.CurrentRow.Index

        ' After the insert, moving to the last row fires RowEnter, which switches to edit mode.
        ' Nuovo then switches back, so repeated saves keep adding notes.
        If Registra = True Then ' nuovo

            SQL_InserisciInTabNotePieDiPagina()
            If Not InserimentoRiuscito Then Exit Sub

            txtDescrizione.Clear()
            txtID.Clear()
            txtDescrizione.Focus()

            SpostaUltimoRecord()
            Nuovo()

            Exit Sub
        End If

        ' Only edits ask for confirmation. Choosing No leaves the table untouched.
        Risposta = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
        Select Case Risposta
            Case vbYes
                SQL_ModificaInTabNotePieDiPagina()
            Case vbNo
                Exit Sub
        End Select

    End Sub

    Sub SQL_InserisciInTabNotePieDiPagina()
        Dim RCorr As Integer
        InserimentoRiuscito = False

        Try
            Dim connetionString As String
            Dim sqlCmd As SqlCommand
            Dim VociNotePieDiPagina As String
            Dim sql As String

            VociNotePieDiPagina = Trim(txtDescrizione.Text)
            ' Only the text is inserted, so the ID value is left to the table.
            sql = "INSERT INTO TabNotePieDiPagina ([VociNotePieDiPagina]) VALUES (@VociNotePieDiPagina) "

            connetionString = GetConnectionString()

            Using sqlConnection = New SqlConnection(connetionString)
                sqlCmd = New SqlCommand(sql, sqlConnection)
                With sqlCmd
                    .Parameters.AddWithValue("@VociNotePieDiPagina", VociNotePieDiPagina)
                End With
                Try
                    sqlConnection.Open()
                    Dim rowsAffected As Integer = sqlCmd.ExecuteNonQuery()
                    InserimentoRiuscito = True
                    Console.WriteLine("RowsAffected: {0}", rowsAffected)
                    sqlConnection.Close()
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            End Using

            VisTutto()
            RCorr = dgGrid.Rows.Count - 1 ' vai in fondo ai dati nel datagrid
            ' Column 1 is used because column 0 is hidden, and a hidden cell cannot be made
            ' current. With 5 rows after reloading, RCorr is 4 and the fifth row becomes current.
            dgGrid.CurrentCell = dgGrid.Item(1, RCorr) 'posiziona sul record inserito
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Sub SQL_ModificaInTabNotePieDiPagina()

        Dim RCorr As Integer ' Variable per indice riga
        If dgGrid.RowCount = 0 Then Exit Sub
        If intIDNota = 0 Then Exit Sub

        Dim connetionString As String
        Dim sqlCmd As SqlCommand
        Dim VociNotePieDiPagina As String
        Dim sql As String

        VociNotePieDiPagina = Trim(txtDescrizione.Text)
        ' Taken before VisTutto rebinds the grid, so the same row position can be made current
        ' again afterwards.
        RCorr = dgGrid.CurrentRow.Index

        sql = "UPDATE TabNotePieDiPagina " &
            "SET [VociNotePieDiPagina] = @VociNotePieDiPagina " &
            " WHERE IDNotePieDiagina = @IDNotePieDiagina"

        connetionString = GetConnectionString()

        Using sqlConnection = New SqlConnection(connetionString)
            sqlCmd = New SqlCommand(sql, sqlConnection)
            With sqlCmd
                .Parameters.AddWithValue("@VociNotePieDiPagina", VociNotePieDiPagina)
                .Parameters.AddWithValue("@IDNotePieDiagina", intIDNota)
            End With
            Try
                sqlConnection.Open()
                Dim rowsAffected As Integer = sqlCmd.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)

                sqlConnection.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using

        VisTutto()
        dgGrid.CurrentCell = dgGrid.Item(1, RCorr) 'posiziona sul record inserito
        txtID.Text = intIDNota

    End Sub

    Public Sub EliminaRigaCorrente()
        Dim Risposta As String


        If intIDNota = 0 Then Exit Sub
        If intIDNota = 0 Then Exit Sub

        Risposta = MessageBox.Show("Vuoi eliminare il record corrente?", "Conferma eliminazione", MessageBoxButtons.YesNo)
        Select Case Risposta
            Case vbYes

                Dim RCorr As Integer ' Variable per indice riga
                RCorr = dgGrid.CurrentRow.Index

                ' Unlike insert and update, the delete is not wrapped in a Try, so a database
                ' error rises out of this method.
                SQL_Elimina_InTabNotePieDiPagina(intIDNota)

                VisTutto()
                If RCorr > dgGrid.RowCount - 1 Then RCorr = dgGrid.RowCount - 1
                If RCorr >= 0 Then dgGrid.CurrentCell = dgGrid.Item(1, RCorr)
                txtDescrizione.Clear()
                ' Cleared so that a second Delete key press cannot target the removed ID.
                intIDNota = 0

                Nuovo()

            Case vbNo
                Exit Sub
        End Select


    End Sub


    ''' <summary>
    ''' Opens its own connection each call and removes at most the rows matching intID.
    ''' </summary>
    Public Sub SQL_Elimina_InTabNotePieDiPagina(intID As Integer)
        Dim strConnessione As SqlConnection
        Dim strInserisci As String

        strConnessione = New SqlConnection(GetConnectionString())
        Using strConnessione
            strConnessione.Open()

            strInserisci = "DELETE FROM TabNotePieDiPagina " &
                " WHERE IDNotePieDiagina = @IDNotePieDiagina"

            Dim sqlCmd = New SqlCommand(strInserisci, strConnessione)
            sqlCmd.Parameters.AddWithValue("@IDNotePieDiagina", intID)
            sqlCmd.ExecuteNonQuery() 'Eseguo azione sql

            strConnessione.Close()
        End Using
    End Sub

    Sub SpostaUltimoRecord()
        Dim RCorr As Integer

        If dgGrid.RowCount = 0 Then Exit Sub
        ' Assumes the newest note sorts last. With 3 rows, RCorr is 2.
        RCorr = dgGrid.RowCount - 1 ' vai in fondo ai dati nel datagrid
        dgGrid.CurrentCell = dgGrid.Item(1, RCorr) 'posiziona sul record inserito
    End Sub


    ''' <summary>
    ''' Runs for user clicks and also for code that sets CurrentCell or rebinds the grid. This makes
    ''' it the one place where selection, ID and edit mode are synchronised.
    ''' </summary>
    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        If dgGrid.RowCount = 0 Then Exit Sub

        intElementoSel = dgGrid.Item(0, e.RowIndex).Value

        intIDNota = dgGrid.Item(0, e.RowIndex).Value
        txtID.Text = dgGrid.Item(0, e.RowIndex).Value
        numriga = 0
        numriga = e.RowIndex
        PopolaTextBox()
        btnInsert.Text = "Modifica"
        Registra = False
    End Sub

    ''' <summary>
    ''' Re-reads the note from the database by ID instead of from the grid cells. If several rows
    ''' come back, the last one wins. If none come back and the ID is non-zero, the boxes keep their
    ''' previous text.
    ''' </summary>
    Sub PopolaTextBox()

        If intIDNota = 0 Then
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
        End If

        With DS_TabNotePieDiPagina(intIDNota)
            For r = 0 To .Tables(0).Rows.Count - 1
                txtID.Text = .Tables(0).Rows(r).Item("IDNotePieDiagina")
                txtDescrizione.Text = .Tables(0).Rows(r).Item("VociNotePieDiPagina").ToString
            Next
        End With
    End Sub

    Public Sub Nuovo()
        Registra = True
        btnInsert.Text = "Salva"
        PulisciCampi()
        ' Nothing assigned to an Integer becomes 0, the "no note" value.
        intIDNota = Nothing
        txtID.Clear()
        txtDescrizione.Text = Nothing
        txtDescrizione.Focus()
    End Sub

    Private Sub PulisciCampi()
        txtID.Clear()
        txtDescrizione.Text = Nothing
    End Sub

    '
    '   ! Gestione tasto canc in dggrid !

    Private Sub dgGrid_KeyDown(sender As Object, e As KeyEventArgs) Handles dgGrid.KeyDown
        ' The Delete key follows the same confirmed path as the Elimina button.
        If e.KeyCode = Keys.Delete Then
            EliminaRigaCorrente()
        End If
    End Sub

    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
        SelezionaVoce()
    End Sub

    ''' <summary>
    ''' Hands the current row's ID to the caller through intElementoSel. VoceSelezionata stops
    ''' FormClosing from zeroing it.
    ''' </summary>
    Sub SelezionaVoce()
        If dgGrid.RowCount = 0 Then

            VoceSelezionata = False
            Exit Sub

        End If

        VoceSelezionata = True
        numriga = dgGrid.CurrentRow.Index
        intElementoSel = dgGrid.Item(0, numriga).Value

        Me.Close()
    End Sub

    Private Sub btnInserisci_Click(sender As Object, e As EventArgs) Handles btnInserisci.Click
        SelezionaVoce()
    End Sub

    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Nuovo()
    End Sub



    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        ' An empty description blocks both insert and update before any database call.
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!",
                                Application.ProductName, MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
            txtDescrizione.Focus()
            Exit Sub
        End If

        InserisciModificaRiga()

    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        EliminaRigaCorrente()
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    ' colore campi
    Private Sub txtDescrizione_GotFocus(sender As Object, e As EventArgs) Handles txtDescrizione.GotFocus
        ' Highlights the description box while it has focus. WhiteColor restores it on exit.
        YellowColor(txtDescrizione)
    End Sub
    Private Sub txtDescrizione_LostFocus(sender As Object, e As EventArgs) Handles txtDescrizione.LostFocus
        WhiteColor(txtDescrizione)
    End Sub

End Class
