Public Class DlgDescrizioneListini
    Dim intIDListino As Integer
    ''' <summary>
    ''' True only after SelezionaVoce runs with a non-empty grid; otherwise the closing handlers
    ''' reset intElementoSel to 0, so the caller reads 0 when the dialog is dismissed without a
    ''' choice.
    ''' </summary>
    Dim VoceSelezionata As Boolean
    ''' <summary>
    ''' When True, the save button clears the fields and jumps to the last row instead of updating;
    ''' Load and every RowEnter set it back to False.
    ''' </summary>
    Dim Registra As Boolean
    Dim CampiOK As Boolean
    Dim numRiga As Integer
    ''' <summary>
    ''' Repeats the FormClosing reset. RowEnter writes intElementoSel on every row change, so
    ''' without this reset a merely highlighted row would be handed back.
    ''' </summary>
    Private Sub DlgDescrizioneListini_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
        txtID.Text = Nothing
    End Sub
    Private Sub DlgDescrizioneListini_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = IconaProgramma()
        ' Overrides the designer's row height of 18 before the first bind.
        dgGrid.RowTemplate.Height = 22
        Call VisTutto()
        Registra = False
    End Sub
    Private Sub DlgDescrizioneListini_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If VoceSelezionata = False Then
            intElementoSel = 0
        End If
        txtID.Text = Nothing
    End Sub
    Sub VisTutto()
        Call Filtra(Nothing)
    End Sub
    Overloads Sub Filtra(strID As String)
        ' Columns are not generated, so only the designer columns appear, matched by
        ' DataPropertyName; DataMember must equal the table name in the returned DataSet.
        dgGrid.AutoGenerateColumns = False
        ' The argument is passed on as a filter fragment: VisTutto sends Nothing, and
        ' PopolaTextBox sends an " AND IDListino = ..." condition.
        dgGrid.DataSource = SQL_DSTabListiniDescrizione(strID)
        dgGrid.DataMember = "TabListiniDescrizione"
    End Sub
    Sub InserisciModificaRiga()
        'se sono autorizzato alla modifica ....
        If verificaPrivilegi(37, intIDUtenteConnesso) = True Then
            Dim intRigaPrec As Integer
            If dgGrid.RowCount = 0 Then
            Else
                intRigaPrec = dgGrid.CurrentRow.Index
            End If
            If Registra = True Then 'premuto bottone inserisci
                txtDescrizione.Clear()
                txtID.Clear()
                txtDescrizione.Focus()
                Call SpostaUltimoRecord()
            Else
                Dim strRispostaMsg As String = MessageBox.Show("Vuoi Modificare la riga corrente?", "conferma Modifica", MessageBoxButtons.YesNo)
                Select Case strRispostaMsg
                    Case vbYes
                        Call Modifica()
                    ' Answering No leaves the database and text boxes unchanged.
                    Case vbNo
                        Exit Sub
                End Select
            End If
        End If
    End Sub
    Sub Modifica()
        If dgGrid.RowCount = 0 Then
            Exit Sub 'non c'è niente da modificare
        End If
        ' For an Integer, Nothing equals 0, so both tests reject the same value.
        If intIDListino = 0 Or intIDListino = Nothing Then
            Exit Sub 'non c'è niente da modificare se njon ho selezionato  un Listino
        End If

        Dim Descrizione As String = Trim(txtDescrizione.Text)

        ' Read before VisTutto rebinds the grid and loses the current row, so the selection can be
        ' restored afterwards.
        Dim intRigaPrec As Integer = dgGrid.CurrentRow.Index

        Dim strQuery As String = "UPDATE TabListiniDescrizione SET [Descrizione] = @Descrizione  WHERE ID = @ID"

        Using connection As New SqlClient.SqlConnection(DB_connessione.GetConnectionString)
            Dim command As New SqlClient.SqlCommand(strQuery, connection)
            command.Parameters.AddWithValue("@Descrizione", Descrizione)
            command.Parameters.AddWithValue("@ID", dgGrid.Item(0, intRigaPrec).Value)

            Try
                connection.Open()
                Dim rowsAffected As Integer = command.ExecuteNonQuery()
                Console.WriteLine("RowsAffected: {0}", rowsAffected)
                connection.Close()
            Catch ex As Exception
                ' A failed update is only reported; the grid is still reloaded below.
                MessageBox.Show(ex.Message)
            End Try
        End Using
        Call VisTutto()
        ' Column 2 is the first visible column (ID and IDListino are hidden). Setting CurrentCell
        ' raises RowEnter, which refills the text boxes from the database.
        dgGrid.CurrentCell = dgGrid.Item(2, intRigaPrec)
        txtID.Text = dgGrid.Item(0, intRigaPrec).Value

    End Sub
    Public Sub SpostaUltimoRecord()
        Dim conta As Integer
        ' For 5 rows, conta = 4.
        conta = dgGrid.RowCount - 1
        dgGrid.CurrentCell = dgGrid.Item(2, conta)
    End Sub
    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        If dgGrid.RowCount = 0 Then
            Exit Sub
        Else
            ' Column 0 is the hidden ID, and column 1 is IDListino.
            intElementoSel = dgGrid.Item(0, e.RowIndex).Value
            intIDListino = dgGrid.Item(1, e.RowIndex).Value
            txtID.Text = dgGrid.Item(0, e.RowIndex).Value
            numRiga = 0
            numRiga = e.RowIndex
            Call PopolaTextBox()
            btnInsert.Text = "Modifica"
            Registra = False
        End If
    End Sub
    Sub PopolaTextBox()
        If intIDListino = 0 Then
            txtID.Text = Nothing
            txtDescrizione.Text = Nothing
        End If
        Dim DS As DataSet
        DS = SQL_DSTabListiniDescrizione(" AND IDListino = '" & intIDListino & "'")
        ' If several rows match, the last one's values remain. If none match, the boxes keep their
        ' previous text unless intIDListino was 0.
        For i = 0 To DS.Tables(0).Rows.Count - 1
            txtID.Text = DS.Tables(0).Rows(i).Item("ID")
            txtDescrizione.Text = DS.Tables(0).Rows(i).Item("Descrizione")
        Next
        DS = Nothing
    End Sub
    Private Sub PulisciCampi()
        txtID.Clear()
        txtDescrizione.Text = Nothing
    End Sub

    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
        Call SelezionaVoce()
    End Sub
    ''' <summary>
    ''' Shared by the double-click handler and the Scegli button.
    ''' </summary>
    Public Sub SelezionaVoce()
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        Else
            VoceSelezionata = True
            numRiga = dgGrid.CurrentRow.Index
            intElementoSel = dgGrid.Item(0, numRiga).Value
            Me.Close()
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Call SelezionaVoce()
    End Sub

    Private Sub btnInsert_Click(sender As Object, e As EventArgs) Handles btnInsert.Click
        ' Rejects an empty description before any privilege check or update.
        If Len2(txtDescrizione.Text) = 0 Then
            MessageBox.Show("ATTENZIONE: Inserire la Descrizione!", Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtDescrizione.Focus()
            Exit Sub
        End If
        Call InserisciModificaRiga()
    End Sub

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub



End Class
