Public Class DlgRegimiFiscali
    ''' <summary>
    ''' Set only by SelezionaVoce once a row is confirmed; FormClosing reads it to decide whether
    ''' the id already in intElementoSel is kept or reset to 0.
    ''' </summary>
    Dim VoceSelezionata As Boolean
    Dim intIDCodifica As Integer
    Dim Registra As Boolean
    Dim CampiOK As Boolean
    Dim numRiga As Integer
    Public clFatt As New ClDatiDocumento

    Private Sub btnEsci_Click(sender As Object, e As EventArgs) Handles btnEsci.Click
        Me.Close()
    End Sub

    Private Sub DlgCategoriaArticoli_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Memorizza il numero dell'elemento senza uscire dal programma
        If VoceSelezionata = False Then
            ' RowEnter writes a row's id into intElementoSel whenever a row becomes current, so
            ' closing with Esci or the title bar must clear it back to 0.
            intElementoSel = 0
        End If
        txtID.Text = Nothing
    End Sub

    Private Sub DlgCategoriaArticoli_Load(sender As Object, e As EventArgs) Handles Me.Load
        Icon = IconaProgramma()
        With Me.dgGrid
            .RowTemplate.Height = 22
        End With
        ' Mostra tutto
        VisTutto()
        Registra = True
    End Sub

    Public Sub VisTutto()
        Filtra_Codici()
    End Sub

    Public Sub Filtra_Codici()
        Dim ds As DataSet = New DataSet
        ds = clFatt.DS_TabCodificaFattPA

        ' With automatic columns off, only the three designer columns show, each filled from the
        ' table column named in its DataPropertyName.
        dgGrid.AutoGenerateColumns = False
        dgGrid.DataSource = ds
        dgGrid.DataMember = "TabCodificaFattPA"

    End Sub

    Private Sub dgGrid_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgGrid.RowEnter
        If dgGrid.RowCount = 0 Then
            Exit Sub
        End If
        ' Column 0 is the hidden IDCodifica column, so all three assignments take the row's id.
        intElementoSel = dgGrid(0, e.RowIndex).Value
        intIDCodifica = dgGrid(0, e.RowIndex).Value
        txtID.Text = dgGrid(0, e.RowIndex).Value
        numRiga = 0
        numRiga = e.RowIndex
        Registra = False

    End Sub

    Private Sub dgGrid_DoubleClick(sender As Object, e As EventArgs) Handles dgGrid.DoubleClick
        SelezionaVoce()
    End Sub

    Private Sub btnConferma_Click(sender As Object, e As EventArgs) Handles btnConferma.Click
        SelezionaVoce()
    End Sub

    Public Sub SelezionaVoce()
        ' With no rows nothing is chosen and the dialog stays open, since Close is never reached.
        If dgGrid.RowCount = 0 Then
            VoceSelezionata = False
            Exit Sub
        End If
        VoceSelezionata = True
        ' Re-reads the id from CurrentRow, so the confirmed row wins over whatever RowEnter stored
        ' last.
        numRiga = dgGrid.CurrentRow.Index
        intElementoSel = dgGrid(0, numRiga).Value
        Me.Close()
    End Sub

End Class
