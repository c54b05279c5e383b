Imports System.Data.SqlClient

''' <summary>
''' Window that lists, adds, edits and deletes the ARTICOLI_AGENTE rows of one agent. The combo is
''' filled from ARTICOLI and mirrors its choice into the hidden txtIDArticolo. The add button reads
''' that ID and inserts a row. After every insert or delete the grid is reloaded from the join of
''' ARTICOLI_AGENTE with ARTICOLI. Edits to percProvv in the grid are written back by row ID
''' whenever a cell is validated.
''' </summary>
Public Class FrmArticoliAgente

    ''' <summary>
    ''' Must be set by the caller before the form loads. While it is 0, FiltraElencoProvvSuArticoli
    ''' and AggiungiRiga return at once, so the grid stays empty and nothing is inserted.
    ''' </summary>
    Public intIDAgente As Integer

    Private Sub FrmArticoliAgente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The combo is bound before its Text is cleared below, so clearing it raises TextChanged
        ' against a bound list and also empties txtIDArticolo.
        Me.Icon = IconaProgramma()
        '##########################################################################
        PopolaArticoliAssoc()
        '##########################################################################
        ' Carica Elenco
        FiltraElencoProvvSuArticoli(intIDAgente)
        '##########################################################################
        ' Ripulisci i campi per procedere con un nuovo inserimento
        cmbDescrArticolo.Text = Nothing
        ' FormatNumber(0, 2) gives zero with two decimals in the current culture's format, which
        ' AggiungiRiga later reads back with CSng.
        txtPercProvvSuArt.Text = FormatNumber(0, 2)
        '##########################################################################
    End Sub

    ''' <summary>
    ''' SelectedIndexChanged and TextChanged share the same body, so txtIDArticolo follows the combo
    ''' both on list picks and while typing with autocomplete. Any exception leaves txtIDArticolo
    ''' unchanged.
    ''' </summary>
    Private Sub cmbDescrArticolo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDescrArticolo.SelectedIndexChanged
        Try
            Dim intIDArticolo As Integer
            If Len2(cmbDescrArticolo.Text) = 0 Then
                intIDArticolo = 0
                ' Setting Text here raises TextChanged again. With empty text it only repeats this
                ' same clearing branch.
                cmbDescrArticolo.Text = Nothing
                txtIDArticolo.Text = Nothing
            Else
                ' SelectedValue is the IDArticolo of the bound row. When it is Nothing,
                ' Convert.ToInt32 gives 0, which btnAggiungiAlDoc_Click treats as no product
                ' chosen.
                intIDArticolo = Convert.ToInt32(cmbDescrArticolo.SelectedValue)
                txtIDArticolo.Text = intIDArticolo
            End If
        Catch ex As Exception
        End Try
    End Sub
    '--------------------------------------------------------------------------------------
    Private Sub cmbDescrArticolo_TextChanged(sender As Object, e As EventArgs) Handles cmbDescrArticolo.TextChanged
        Try
            Dim intIDArticolo As Integer
            If Len2(cmbDescrArticolo.Text) = 0 Then
                intIDArticolo = 0
                cmbDescrArticolo.Text = Nothing
                txtIDArticolo.Text = Nothing
            Else
                ' While the user types, the ID written here follows whatever SelectedValue the
                ' combo currently reports.
                intIDArticolo = Convert.ToInt32(cmbDescrArticolo.SelectedValue)
                txtIDArticolo.Text = intIDArticolo
            End If
        Catch ex As Exception
        End Try
    End Sub
    '--------------------------------------------------------------------------------------
    Private Sub cmbDescrArticolo_GotFocus(sender As Object, e As EventArgs) Handles cmbDescrArticolo.GotFocus
        YellowColor(cmbDescrArticolo)
    End Sub
    '--------------------------------------------------------------------------------------
    Private Sub cmbDescrArticolo_LostFocus(sender As Object, e As EventArgs) Handles cmbDescrArticolo.LostFocus
        WhiteColor(cmbDescrArticolo)
    End Sub
    '--------------------------------------------------------------------------------------
    Private Sub txtPercProvvSuArt_GotFocus(sender As Object, e As EventArgs) Handles txtPercProvvSuArt.GotFocus
        YellowColor(txtPercProvvSuArt)
    End Sub
    '--------------------------------------------------------------------------------------
    Private Sub txtPercProvvSuArt_LostFocus(sender As Object, e As EventArgs) Handles txtPercProvvSuArt.LostFocus
        WhiteColor(txtPercProvvSuArt)
        ' An emptied field is reset to zero so that CSng in AggiungiRiga never receives empty
        ' text.
        If Len2(txtPercProvvSuArt.Text) = 0 Then
            txtPercProvvSuArt.Text = FormatNumber(0, 2)
        End If
    End Sub
    '--------------------------------------------------------------------------------------
    Private Sub txtPercProvvSuArt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPercProvvSuArt.KeyPress
        ' Digits 48 to 57 pass, as do codes 24 and 8 and the characters '.', ',' and '-'. Every
        ' other key is replaced with Chr(0). A '.' is then turned into ',' (44). For example,
        ' typing 1.5 produces 1,5. A comma is refused as the first character or when the text
        ' already holds one.
        Dim chKey As Short = Asc(e.KeyChar)
        If chKey < 48 And Not chKey = 24 And Not chKey = 8 And Not e.KeyChar = "." And Not e.KeyChar = "," And Not e.KeyChar = "-" Then
            chKey = 0 ' blocco caratteri che non siano numeri
        ElseIf chKey > 57 Then ' blocco caratteri che non siano numeri
            chKey = 0 ' blocco caratteri che non siano numeri
        End If
        '-----------------------------------------------------------------------
        If e.KeyChar = "." Then chKey = 44
        '-----------------------------------------------------------------------
        If txtPercProvvSuArt.TextLength = 0 And chKey = 44 Then chKey = 0
        '----------------------------------------------------------------------- 
        If chKey = 44 And txtPercProvvSuArt.Text.IndexOf(",") > 0 Then
            chKey = 0
        End If
        e.KeyChar = Chr(chKey)
    End Sub
    '------------------------------------------------------------------------------------------------
    Private Sub dgProvvSuArticoli_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles dgProvvSuArticoli.CellValidated
        ' CellValidated fires on leaving any cell, not only percProvv, so the current row's
        ' percentage is saved again on every cell change. Column 0 is col_ID (ARTICOLI_AGENTE.ID)
        ' and column 5 is col_percProvv, following the Designer's column order.
        Try
            Dim intRiga As Integer = dgProvvSuArticoli.CurrentRow.Index
            Dim intRigaIDArt As Integer = Convert.ToInt32(dgProvvSuArticoli.Item(0, intRiga).Value)
            Dim percProvv As Single = Convert.ToSingle(dgProvvSuArticoli.Item(5, intRiga).Value)
            ' An ID of 0 is skipped so that no UPDATE is sent without a row key.
            If intRigaIDArt = 0 Then Exit Sub
            ModificaRigaCorrente(intRigaIDArt, percProvv)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    '----------------------------------------------------------------------------------------------------
    Public Sub ModificaRigaCorrente(intID As Integer, percProvv As Single)
        ' Updates one assignment by its primary key ID. Errors raised while opening or executing
        ' are caught by the inner Try and shown. Failures outside it reach the outer
        ' message box.
        Try
            '=====================================================================================================
            Dim strSQL_UPDATE_COMM_RIGA As String = "UPDATE ARTICOLI_AGENTE SET [percProvv] = @percProvv " &
            " WHERE ID = @ID"
            ' Using closes the connection when the block ends, even after a caught error.
            Using conn As New SqlConnection(DB_connessione.GetConnectionString())
                Dim comm As New SqlCommand(strSQL_UPDATE_COMM_RIGA, conn)
                Dim intRowAffected As Integer
                With comm.Parameters
                    .AddWithValue("@percProvv", percProvv)
                    .AddWithValue("@ID", intID)
                End With
                Try
                    conn.Open()
                    intRowAffected = comm.ExecuteNonQuery()
                    Console.WriteLine("RowsAffected: {0}", intRowAffected)
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                End Try
            End Using
        Catch ex As Exception
            MessageBox.Show(ex.Message & " errore!!!!")
        End Try
    End Sub
    '----------------------------------------------------------------------------------------------------
    Private Sub btnSelArticoli_Click(sender As Object, e As EventArgs) Handles btnSelArticoli.Click
        ' intElementoSel and CollectionArtInDoc are reset before visElencoArticoli(Me) runs, so
        ' values read afterwards are not left over from an earlier search.
        intElementoSel = 0
        '--------------------------------------------------------------------------------------------------------
        CollectionArtInDoc.Clear()
        '--------------------------------------------------------------------------------------------------------
        visElencoArticoli(Me)
        ' The combo is rebound here. Its text is read before rebinding, then trimmed and
        ' written back when no product was returned.
        Dim strDescrArt As String = Trim(cmbDescrArticolo.Text)
        PopolaArticoliAssoc()
        If intElementoSel = 0 Or intElementoSel = 0 Then
            If Len2(strDescrArt) = 0 Then
                cmbDescrArticolo.Text = Nothing
            Else
                cmbDescrArticolo.Text = strDescrArt
            End If
            Exit Sub
        End If
        ' Selecting by value raises SelectedIndexChanged, which writes the same ID into
        ' txtIDArticolo again from the bound row.
        txtIDArticolo.Text = intElementoSel
        cmbDescrArticolo.SelectedValue = intElementoSel
    End Sub
    '----------------------------------------------------------------------------------------------------
    Sub PopolaArticoliAssoc()
        ' Each call loads every ARTICOLI row, sorted by Descrizione, into a new DataSet.
        ' Descrizione is shown and IDArticolo becomes SelectedValue. Fill opens and closes the
        ' connection itself.
        Dim conn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
        Dim comm As New SqlCommand("SELECT Descrizione, IDArticolo FROM ARTICOLI ORDER BY Descrizione", conn)
        Dim da As New SqlDataAdapter(comm)
        Dim dsDescrArt As New DataSet
        da.Fill(dsDescrArt, "ARTICOLI")
        cmbDescrArticolo.DataSource = dsDescrArt.Tables("ARTICOLI")
        cmbDescrArticolo.DisplayMember = "Descrizione"
        cmbDescrArticolo.ValueMember = "IDArticolo"
    End Sub
    '---------------------------------------------------------------------------------------------------------
    Private Sub btnAggiungiAlDoc_Click(sender As Object, e As EventArgs) Handles btnAggiungiAlDoc.Click
        ' Empty text or "0" both mean no product is selected, as written by the combo handlers.
        If Len2(txtIDArticolo.Text) = 0 Or txtIDArticolo.Text = "0" Then Exit Sub
        Dim intIDArt As Integer = Convert.ToInt32(txtIDArticolo.Text)
        AggiornaDataGrid(intIDArt)
    End Sub
    '------------------------------------------------------------------------------------------------------------
    ' Controlla se è presente l' articolo in datagrid Elemento e poi lo aggiunge o meno.
    Public Sub AggiornaDataGrid(intIDArt As Integer)
        ' If CollectionArtInDoc holds IDs, the loop reuses intIDArt as its variable, so each
        ' collected ID is processed and the argument only serves this zero check. Because
        ' AggiungiRiga reloads the grid, later items in the loop see rows inserted by earlier
        ' ones.
        If intIDArt = 0 Or intIDArt = 0 Then Exit Sub
        If CollectionArtInDoc.Count = 0 Then
            If dgProvvSuArticoli.RowCount = 0 Then
                AggiungiRiga(intIDArt)
            Else
                VerificaArticoloInDatagrid(intIDArt)
            End If
        Else
            For Each intIDArt In CollectionArtInDoc
                If dgProvvSuArticoli.RowCount = 0 Then
                    AggiungiRiga(intIDArt)
                Else
                    VerificaArticoloInDatagrid(intIDArt)
                End If
            Next
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------------
    Public Sub AggiungiRiga(intIDArt As Integer)
        ' A percentage of 0 is used when the box is empty. CSng parses in the current culture, so
        ' "1,5" becomes 1.5 where the comma is the decimal separator.
        If intIDAgente = 0 Then Exit Sub
        '--------------------------------------------------------------------------------------------------------------------------
        Dim percProvv As Single
        '--------------------------------------------------------------------------------------------------------------------------
        If Len2(txtPercProvvSuArt.Text) = 0 Then
            percProvv = 0
        Else
            Try
                percProvv = CSng(txtPercProvvSuArt.Text)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            End Try
        End If
        '--------------------------------------------------------------------------------------------------------------------------
        Dim strSQL As String = "INSERT INTO ARTICOLI_AGENTE ([IDAgente], [IDArticolo], [percProvv]) " &
                             "VALUES (@IDAgente, @IDArticolo, @percProvv)"
        Using conn As New SqlConnection(DB_connessione.GetConnectionString())
            Dim comm As New SqlCommand(strSQL, conn)
            Dim intRowAffected As Integer
            With comm.Parameters
                .AddWithValue("@IDAgente", intIDAgente)
                .AddWithValue("@IDArticolo", intIDArt)
                .AddWithValue("@percProvv", percProvv)
            End With
            Try
                conn.Open()
                intRowAffected = comm.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", intRowAffected)
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
        End Using
        ' Reloading gives the new row its database ID in col_ID, which the later UPDATE and DELETE
        ' need.
        FiltraElencoProvvSuArticoli(intIDAgente) ' Aggiorna Form Articoli Agente Livello 2
        '------------------------------------------------------------------------------------------------------------------
    End Sub
    '------------------------------------------------------------------------------------------------------------------------------
    Public Sub VerificaArticoloInDatagrid(intIDArt As Integer)
        '------------------------------------------------------------------------------------------------------------------------------
        Dim intIDArtIns As Integer = 0 ' conterra il numero della riga contenente l'Articolo inserito se presente
        ' Duplicate check. RilevaNumRigaArtIns returns the row holding intIDArt, or 0 when none
        ' does. Column 1 (col_IDArticolo) of that row is then compared. Example: if the grid holds
        ' IDArticolo 7 and 12, adding 12 finds row 1, reads 12 and exits. Adding 9 falls back to
        ' row 0, reads 7 and inserts.
        Dim intRigaInData As Integer = 0
        intIDArtIns = RilevaNumRigaArtIns(intIDArt)
        ' Controlla se l'Articolo aggiunto non è il medesimo in elenco evitando Doppioni
        intRigaInData = dgProvvSuArticoli.Item(1, intIDArtIns).Value
        If intIDArt = intRigaInData Then Exit Sub ' Se l'Articolo è gia in elenco esce perchè esso è indicato dal numero di riga 
        AggiungiRiga(intIDArt)
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Public Function RilevaNumRigaArtIns(intArt As Integer)
        '--------------------------------------------------------------------------------------------------------------------------------
        Dim x As Integer = 0
        Dim intArtInData As Integer
        Dim intNRiga As Integer = 0
        intArtInData = 0
        ' Scans every row without stopping early, so the last matching row wins. A result of 0
        ' cannot tell a match on row 0 from no match, which is why the caller compares the value
        ' again.
        While x <> dgProvvSuArticoli.RowCount
            intArtInData = Convert.ToInt32(dgProvvSuArticoli.Item(1, x).Value)
            If intArt = intArtInData Then
                intNRiga = x
            End If
            x = x + 1
        End While
        Return intNRiga
    End Function
    '--------------------------------------------------------------------------------------------------------------------------------
    Public Sub FiltraElencoProvvSuArticoli(intID_Agente As Integer)
        ' An agent ID of 0 leaves the grid as it is. The selected column names match the
        ' DataPropertyName of the Designer columns, so the binding relies on them.
        If intID_Agente = 0 Then Exit Sub
        Dim strSQLGridProvvSuArt As String = "SELECT ARTICOLI_AGENTE.ID, ARTICOLI_AGENTE.IDAgente, ARTICOLI.IDarticolo, ARTICOLI.CodiceArticolo, ARTICOLI.Descrizione, ARTICOLI_AGENTE.percProvv " &
        "FROM ARTICOLI INNER JOIN ARTICOLI_AGENTE ON ARTICOLI.IDArticolo = ARTICOLI_AGENTE.IDArticolo " &
        "WHERE (ARTICOLI_AGENTE.IDAgente = @IDAgente)"
        Dim conn As SqlConnection = New SqlConnection(DB_connessione.GetConnectionString())
        Dim da As New SqlDataAdapter(strSQLGridProvvSuArt, conn)
        da.SelectCommand.Parameters.AddWithValue("@IDAgente", intID_Agente)
        Dim ds As New DataSet
        conn.Open()
        Try
            da.Fill(ds, "ARTICOLI")
        Finally
            conn.Close()
            conn.Dispose()
        End Try
        ' With AutoGenerateColumns off, only the Designer columns appear, filled through
        ' DataPropertyName. A new DataSet replaces the previous binding on every call.
        dgProvvSuArticoli.AutoGenerateColumns = False
        dgProvvSuArticoli.DataSource = ds
        dgProvvSuArticoli.DataMember = "ARTICOLI"
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub btnCloseF_Click(sender As Object, e As EventArgs) Handles btnCloseF.Click
        Me.Close()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub dgProvvSuArticoli_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgProvvSuArticoli.CellClick
        Try
            ' Column 6 is col_Elimina, the image column. The article ID is read for every click,
            ' but a click on any other column does nothing further.
            If dgProvvSuArticoli.Rows.Count = 0 Then Exit Sub
            Dim cellCorrente As DataGridViewCell = dgProvvSuArticoli.CurrentCell
            Dim cln As Integer = cellCorrente.ColumnIndex
            Dim intRigaArt, intIDArt As Integer
            intRigaArt = cellCorrente.RowIndex
            intIDArt = dgProvvSuArticoli("col_IDArticolo", intRigaArt).Value
            '-----------------------------------------------------------------------------------------------------------------------------------------
            ' riga relativa alla richiesta di eliminaizone
            If cln = 6 Then
                '  Cancella:
                If MessageBox.Show("Eliminare l'articolo associato all'agente?", "Conferma eliminazione",
                       MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    If dgProvvSuArticoli.Rows(intRigaArt).Cells("col_Elimina").Selected Then
                        ' The DELETE matches on IDAgente and IDArticolo rather than on the row ID,
                        ' so every assignment of this article to this agent is removed.
                        cl._sql_comando("DELETE FROM ARTICOLI_AGENTE WHERE IDAgente = '" & intIDAgente & "' AND IDArticolo = '" & intIDArt & "'", "")
                    End If
                    ' The grid is reloaded after every confirmed request, even when the Elimina
                    ' cell was not selected and nothing was deleted.
                    FiltraElencoProvvSuArticoli(intIDAgente) ' Aggiorna Form Articoli Agente Livello 2
                End If
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    '----------------------------------------------------------------------------------------------------------
    Private Sub Label53_Click(sender As Object, e As EventArgs)

    End Sub
    '----------------------------------------------------------------------------------------------------------
End Class
