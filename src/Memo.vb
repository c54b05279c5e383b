''' <summary>
''' Keeps no data of its own between uses: the notes are read back from the database into the grid
''' after every change, and the values shared with the edit dialog and the print preview live in
''' variables outside this class.
''' </summary>
Public Class Memo
    Dim contaRighe As Integer
    ''' <summary>
    ''' Holds the chosen filter as "Oggi", "Tutti" or "CercaXDate"; FiltraOpzioni itself decides by
    ''' the radio buttons' Checked state, not by this string.
    ''' </summary>
    Dim selOpzioni As String
    ''' <summary>
    ''' IDs of the rows chosen for deletion. It is filled before any row is deleted and cleared on
    ''' every exit path of Elimina.
    ''' </summary>
    Dim CollectionSelect As New Collection
    ''' <summary>
    ''' The dataset last bound to the grid, handed to the print preview so the printout lists the
    ''' same notes the grid shows.
    ''' </summary>
    Dim DSStampaMemo As DataSet

    ''' <summary>
    ''' opzOggi starts checked, so the first load shows only today's notes.
    ''' </summary>
    Private Sub Memo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = IconaProgramma()
        selOpzioni = "Oggi"
        FiltraOpzioni()
    End Sub

    Private Sub btnChiudi_Click(sender As Object, e As EventArgs) Handles btnChiudi.Click
        ' Setting Cancel before closing tells a caller that used ShowDialog that the form ended
        ' without a result.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub Memo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears the shared note fields so a later opening of the screen or dialog starts empty.
        Call PulisciVariabili()
    End Sub
    Public Sub PulisciVariabili()
        intIDMemo = Nothing
        strMemo = Nothing
        DataMemo = Nothing
        opzNotaEseguita = Nothing
        DataInizio = Nothing
        DataFine = Nothing
    End Sub
    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnNuovo.Click
        Call Nuovo()
    End Sub
    ''' <summary>
    ''' Flags the shared state as a new note and clears the previous values before the modal dialog
    ''' opens. The grid is reloaded after the dialog closes, whatever the user did in it.
    ''' </summary>
    Public Sub Nuovo()
        NuovaMemo = True
        ModificaMemo = False
        strMemo = Nothing
        DataMemo = Nothing
        opzNotaEseguita = Nothing

        NuovaNota.ShowDialog()
        Call FiltraOpzioni()
    End Sub
    Private Sub btnModifica_Click(sender As Object, e As EventArgs) Handles btnModifica.Click
        Call ModificaPromemoria()
    End Sub
    Private Sub DgMemo_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DgMemo.CellDoubleClick
        Call ModificaPromemoria()
    End Sub
    Private Sub ModificaPromemoria()
        ' RowCount compared with Nothing is a test for zero rows: with an empty grid there is
        ' nothing to edit, so the dialog is not opened.
        If DgMemo.RowCount = Nothing Then Exit Sub
        NuovaMemo = False
        ModificaMemo = True
        ' Edit mode is flagged here; the row the user last entered is the one RowEnter stored in
        ' intElementoSel.
        NuovaNota.ShowDialog()
        Call FiltraOpzioni()
    End Sub
    Private Sub btStampa_Click(sender As Object, e As EventArgs) Handles btStampa.Click
        ' An empty grid opens no preview.
        If DgMemo.RowCount = Nothing Then Exit Sub
        Using StampaNote As New StampaMemo
            StampaNote.Stampa_Memo(DSStampaMemo)
            StampaNote.ShowDialog()
        End Using
    End Sub
    Private Function ToDateTime(ByVal dataYyyyMmDd As String) As DateTime
        Dim provider = New Globalization.CultureInfo("it-IT", True)
        ' The string must be exactly eight digits in year, month, day order; anything else makes
        ' ParseExact throw a FormatException.
        Return DateTime.ParseExact(dataYyyyMmDd, "yyyyMMdd", provider)
    End Function
    Private Sub opzOggi_Click(sender As Object, e As EventArgs) Handles opzOggi.Click
        selOpzioni = "Oggi"
        opzOggi.BackColor = Color.FromArgb(44, 149, 207)
        opzOggi.ForeColor = Color.White
        opzTutti.BackColor = Color.Transparent
        opzTutti.ForeColor = Color.Black
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        FiltraOpzioni()
    End Sub
    Private Sub opzTutti_Click(sender As Object, e As EventArgs) Handles opzTutti.Click
        selOpzioni = "Tutti"
        opzTutti.BackColor = Color.FromArgb(44, 149, 207)
        opzTutti.ForeColor = Color.White
        opzOggi.BackColor = Color.Transparent
        opzOggi.ForeColor = Color.Black
        opzDate.BackColor = Color.Transparent
        opzDate.ForeColor = Color.Black
        FiltraOpzioni()
    End Sub
    Private Sub opzDate_Click(sender As Object, e As EventArgs) Handles opzDate.Click
        selOpzioni = "CercaXDate"
        opzDate.BackColor = Color.FromArgb(44, 149, 207)
        opzDate.ForeColor = Color.White
        opzOggi.BackColor = Color.Transparent
        opzOggi.ForeColor = Color.Black
        opzTutti.BackColor = Color.Transparent
        opzTutti.ForeColor = Color.Black
        ' Choosing the date range only enables the pickers; the query runs when btnCercaXDate is
        ' clicked.
        panDate.Enabled = True
        btnCercaXDate.Enabled = True
    End Sub
    Private Sub btnCercaXDate_Click(sender As Object, e As EventArgs) Handles btnCercaXDate.Click
        selOpzioni = "CercaXDate"
        FiltraOpzioni()
    End Sub
    Private Sub DgMemo_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DgMemo.RowEnter
        ' RowEnter can report a header index below zero. Column 0 is the hidden IDMemo column, so
        ' intElementoSel receives the note's ID.
        If e.RowIndex >= 0 Then
            intElementoSel = DgMemo.Item(0, e.RowIndex).Value
        End If
    End Sub
    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnElimina.Click
        ' An ID of zero means no row has been entered yet, so nothing happens.
        If intElementoSel = Nothing Then Exit Sub
        If DgMemo.RowCount = Nothing Then
            MessageBox.Show("Nessuna nota da eliminare!")
            Exit Sub
        End If
        Call Elimina()
    End Sub
    Public Sub Elimina()
        ' Every selected row's ID is collected before anything is deleted. Each deletion reloads
        ' the grid, which would replace SelectedRows partway through the loop.
        CollectionSelect.Clear()

        Dim intCellaIDSel As Integer = 0
        Dim selectedRow As DataGridViewRow
        For Each selectedRow In DgMemo.SelectedRows
            ' Skips rows whose ID cell is empty.
            If selectedRow IsNot Nothing AndAlso selectedRow.Cells.Count > 0 AndAlso selectedRow.Cells(0).Value IsNot Nothing Then
                intCellaIDSel = selectedRow.Cells(0).Value
                CollectionSelect.Add(intCellaIDSel, Nothing, Nothing, Nothing)
            End If
        Next

        If CollectionSelect.Count <> Nothing Then
            '===============================
            '=== SELEZIONE SINGOLA VOCE ====
            '===============================
            If CollectionSelect.Count = 1 Then
                If MessageBox.Show("Eliminare la Nota corrente?",
                                   My.Application.Info.Title,
                                   MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' With a single selection, intCellaIDSel still holds the only ID read in the
                    ' loop.
                    Call EliminazioneNOte(intCellaIDSel)
                Else
                    CollectionSelect.Clear()
                    Exit Sub
                End If
            Else
                '===============================
                '=== SELEZIONE MULTIPLA VOCI ====
                '===============================
                If MessageBox.Show("Procedere con l'eliminazione delle " & CollectionSelect.Count & " voci selezionate?",
                                   My.Application.Info.Title,
                                   MessageBoxButtons.YesNo,
                                   MessageBoxIcon.Question) = DialogResult.Yes Then
                    For Each MyItem As Object In CollectionSelect
                        ' Each ID is deleted on its own. Because EliminazioneNOte catches its own
                        ' errors, a failed ID shows a message and the remaining IDs are still
                        ' deleted.
                        Call EliminazioneNOte(MyItem)
                    Next
                Else
                    CollectionSelect.Clear()
                    Exit Sub
                End If
            End If
            CollectionSelect.Clear()
        End If
    End Sub
    Public Sub EliminazioneNOte(ByVal intIDNota As Integer)
        ' The ID is sent as an Int parameter, not concatenated into the SQL text.
        Dim SQLquery As String = "DELETE FROM TabMemo WHERE IDMemo = @IDMemo"

        Try
            ' The connection and command are opened and disposed for each note deleted.
            Using connessioneDB As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
                Using cmd As New SqlClient.SqlCommand(SQLquery, connessioneDB)
                    cmd.Parameters.Add("@IDMemo", SqlDbType.Int).Value = intIDNota
                    connessioneDB.Open()
                    cmd.ExecuteNonQuery()
                End Using 'cmd
            End Using 'connessioneDB

            ' Runs only if the DELETE did not throw; after an error the grid keeps its old rows.
            Call PulisciVariabili()
            Call FiltraOpzioni()

        Catch ex As Exception
            MessageBox.Show("Errore in EliminazioneNOte:" & vbCrLf & ex.Message, "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Sub FiltraOpzioni()
        Dim sql As New System.Text.StringBuilder

        ' The three options are checked in turn. Only the option that is checked appends a filter
        ' and sets the matching print flag.
        If opzOggi.Checked = True Then
            sql.Append(FiltroDataGiorno("Data", Date.Today))

            panDate.Enabled = False
            btnCercaXDate.Enabled = False

            stampaMemo_Tutti = False
            stampaMemo_Oggi = True
            stampaMemo_Date = False
        End If

        If opzDate.Checked = True Then
            Dim dataInizioSel As Date = dteDataInizio.Value.Date
            Dim dataFineSel As Date = dteDataFine.Value.Date

            ' If the start date is after the end date, the method returns before querying, so the
            ' grid and DSStampaMemo keep their previous contents.
            If dataInizioSel > dataFineSel Then
                MessageBox.Show("La data iniziale non può essere maggiore della data finale.", "Errore criterio ricerca", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End If
            sql.Append(FiltroDataDaA("Data", dataInizioSel, dataFineSel))

            stampaMemo_Tutti = False
            stampaMemo_Oggi = False
            stampaMemo_Date = True

            ' The range is stored in the shared fields, alongside stampaMemo_Date.
            DataInizio = dataInizioSel
            DataFine = dataFineSel
        End If

        ' This option appends no filter text.
        If opzTutti.Checked = True Then
            panDate.Enabled = False
            btnCercaXDate.Enabled = False

            stampaMemo_Tutti = True
            stampaMemo_Oggi = False
            stampaMemo_Date = False
        End If

        Dim DsMemo As DataSet = SQL_DSTabMemo(sql.ToString)
        '=========================

        DgMemo.AutoGenerateColumns = False
        ' With AutoGenerateColumns off, only the designer columns are filled, matched by
        ' DataPropertyName to the TabMemo columns IDMemo, Memo, Data and NotaEseguita.
        DgMemo.DataSource = DsMemo
        DgMemo.DataMember = "TabMemo"

        DSStampaMemo = DsMemo
    End Sub
End Class
